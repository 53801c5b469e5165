Imports System.Net.Sockets
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports System.Threading.Thread
Imports System.Drawing.Imaging
Imports System.Data.SqlClient

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    '****************************************************************************************
    'Main Declarations:
    '****************************************************************************************
#End Region

#Region "Threading Ping Methods"
#Region "Server 8"
    ''' <summary>
    ''' Latest result for server 8, written only by Thread8PingIt at the end of each pass. Zero or
    ''' more is a response time, -1 is a failed check, -2 is an exception during the check or the
    ''' wait, and -3 is an unrecognised Server8Type. Other threads keep seeing the previous pass's
    ''' value until the next write.
    ''' </summary>
    Dim intPingMS8 As Long  'result of thread 8
    Dim strServer8 As String '$Server8 of thread 8
    ''' <summary>
    ''' Worker loop for server 8. It never leaves the While loop on its own, so it must run on its
    ''' own thread. It touches only index 8 of the shared arrays. One pass is: check, wait
    ''' TestInterval, classify the result, log if needed, then publish to intPingMS8.
    ''' </summary>
    Private Sub Thread8PingIt() 'Thread to ping servers 8:
        Dim intLocalPingMS As Integer
        ' RndS8 is read once when the thread starts, so changing it later has no effect on this
        ' running loop.
        Dim blnRnd As Boolean = My.Settings.RndS8
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer8
            ' This value is replaced in the Finally block before it is compared, so the status
            ' used for logging always comes from the current check.
            intLocalSpikeStatus = intPingMS8

            ' The wait is inside the Try and comes after the check, so each pass takes the check's
            ' own time plus TestInterval.
            Try 'Call the Ping/Port Checking Subs for All these Servers :
                ' The type is read on every pass, so a settings change applies from the next
                ' check. The value must equal one of these strings exactly; anything else yields
                ' -3.
                Select Case My.Settings.Server8Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 8)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        ' No network check is made for an agent server. The thread only copies
                        ' whatever value is stored at index 8, and it still waits TestInterval
                        ' like the other types.
                        intLocalPingMS = arrAgentData(8)
                    Case Else
                        ' -3 classifies as status 0, the same as -2, so moving between an unknown
                        ' type and an exception is not a status change and is not logged again.
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                ' An exception from the check or from Sleep is caught here, so a failing check
                ' does not end the loop. The -2 becomes status 0 below.
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    ' -1 gives status -1, any value of zero or above gives 1, and every other
                    ' negative code (-2, -3) gives 0. Only these three statuses are compared
                    ' against arrLastStatus.
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                ' Nothing is logged unless both the global SaveLog and this server's LogS8 are on.
                ' While logging is off, arrLastStatus(8) is not updated either, so turning logging
                ' on later compares against the status from before it was turned off.
                If My.Settings.SaveLog = True And My.Settings.LogS8 = True Then
                    If My.Settings.LogSpikes = True Then
                        ' With LogSpikes on, every change between -1, 0 and 1 is logged at once,
                        ' including the first failure, without waiting for the failure count.
                        If arrLastStatus(8) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        ' Stored after the comparison so the next pass compares against this one.
                        ' A repeated status writes nothing further.
                        arrLastStatus(8) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(8) > My.Settings.LogFailedTimes Then
                            ' Only reached when the count is above LogFailedTimes. For example,
                            ' with LogFailedTimes = 3, arrFailedTimes(8) must be 4 or more. Until
                            ' then arrLastStatus(8) keeps its old value, so the failure still
                            ' counts as a change and is logged once the count passes the limit.
                            If arrLastStatus(8) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(8) = intLocalSpikeStatus
                        End If
                    Else
                        ' Covers statuses 1 and 0, which are logged on the first change with no
                        ' count. A held-back failure never reached arrLastStatus, so a failure
                        ' that stays under the limit and then recovers to 1 leaves no entry at
                        ' all.
                        If arrLastStatus(8) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(8) = intLocalSpikeStatus
                    End If
                End If
                ' Published last, after the wait and the logging, so readers of intPingMS8 see a
                ' result about one TestInterval after it was measured.
                intPingMS8 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 9"
    ''' <summary>
    ''' Latest result for server 9, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS9 As Long  'result of thread 9
    Dim strServer9 As String '$Server9 of thread 9
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 9. It uses the Server9Type, RndS9 and LogS9 settings,
    ''' and touches only index 9 of arrLastStatus, arrFailedTimes and arrAgentData.
    ''' </summary>
    Private Sub Thread9PingIt() 'Thread to ping servers 9:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS9
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer9
            intLocalSpikeStatus = intPingMS9

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server9Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 9)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(9)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS9 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(9) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(9) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(9) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(9) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(9) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(9) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(9) = intLocalSpikeStatus
                    End If
                End If
                intPingMS9 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 10"
    ''' <summary>
    ''' Latest result for server 10, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS10 As Long  'result of thread 10
    Dim strServer10 As String '$Server10 of thread 10
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 10. It uses the Server10Type, RndS10 and LogS10
    ''' settings, and touches only index 10 of the shared arrays.
    ''' </summary>
    Private Sub Thread10PingIt() 'Thread to ping servers 10:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS10
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer10
            intLocalSpikeStatus = intPingMS10

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server10Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 10)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(10)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS10 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(10) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(10) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(10) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(10) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(10) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(10) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(10) = intLocalSpikeStatus
                    End If
                End If
                intPingMS10 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 11"
    ''' <summary>
    ''' Latest result for server 11, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS11 As Long  'result of thread 11
    Dim strServer11 As String '$Server11 of thread 11
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 11. It uses the Server11Type, RndS11 and LogS11
    ''' settings, and touches only index 11 of the shared arrays.
    ''' </summary>
    Private Sub Thread11PingIt() 'Thread to ping servers 11:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS11
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer11
            intLocalSpikeStatus = intPingMS11

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server11Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 11)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(11)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS11 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(11) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(11) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(11) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(11) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(11) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(11) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(11) = intLocalSpikeStatus
                    End If
                End If
                intPingMS11 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 12"
    ''' <summary>
    ''' Latest result for server 12, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS12 As Long  'result of thread 12
    Dim strServer12 As String '$Server12 of thread 12
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 12. It uses the Server12Type, RndS12 and LogS12
    ''' settings, and touches only index 12 of the shared arrays.
    ''' </summary>
    Private Sub Thread12PingIt() 'Thread to ping servers 12:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS12
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer12
            intLocalSpikeStatus = intPingMS12

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server12Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 12)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(12)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS12 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(12) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(12) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(12) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(12) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(12) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(12) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(12) = intLocalSpikeStatus
                    End If
                End If
                intPingMS12 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 13"
    ''' <summary>
    ''' Latest result for server 13, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS13 As Long  'result of thread 13
    Dim strServer13 As String '$Server13 of thread 13
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 13. It uses the Server13Type, RndS13 and LogS13
    ''' settings, and touches only index 13 of the shared arrays.
    ''' </summary>
    Private Sub Thread13PingIt() 'Thread to ping servers 13:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS13
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer13
            intLocalSpikeStatus = intPingMS13

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server13Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 13)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(13)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS13 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(13) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(13) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(13) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(13) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(13) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(13) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(13) = intLocalSpikeStatus
                    End If
                End If
                intPingMS13 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 14"
    ''' <summary>
    ''' Latest result for server 14, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS14 As Long  'result of thread 14
    Dim strServer14 As String '$Server14 of thread 14
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 14. It uses the Server14Type, RndS14 and LogS14
    ''' settings, and touches only index 14 of the shared arrays.
    ''' </summary>
    Private Sub Thread14PingIt() 'Thread to ping servers 14:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS14
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer14
            intLocalSpikeStatus = intPingMS14

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server14Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 14)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(14)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS14 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(14) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(14) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(14) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(14) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(14) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(14) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(14) = intLocalSpikeStatus
                    End If
                End If
                intPingMS14 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 15"
    ''' <summary>
    ''' Latest result for server 15, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS15 As Long  'result of thread 15
    Dim strServer15 As String '$Server15 of thread 15
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 15. It uses the Server15Type, RndS15 and LogS15
    ''' settings, and touches only index 15 of the shared arrays.
    ''' </summary>
    Private Sub Thread15PingIt() 'Thread to ping servers 15:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS15
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer15
            intLocalSpikeStatus = intPingMS15

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server15Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 15)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(15)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS15 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(15) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(15) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(15) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(15) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(15) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(15) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(15) = intLocalSpikeStatus
                    End If
                End If
                intPingMS15 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 16"
    ''' <summary>
    ''' Latest result for server 16, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS16 As Long  'result of thread 16
    Dim strServer16 As String '$Server16 of thread 16
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 16. It uses the Server16Type, RndS16 and LogS16
    ''' settings, and touches only index 16 of the shared arrays.
    ''' </summary>
    Private Sub Thread16PingIt() 'Thread to ping servers 16:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS16
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer16
            intLocalSpikeStatus = intPingMS16

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server16Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 16)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(16)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS16 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(16) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(16) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(16) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(16) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(16) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(16) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(16) = intLocalSpikeStatus
                    End If
                End If
                intPingMS16 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 17"
    ''' <summary>
    ''' Latest result for server 17, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS17 As Long  'result of thread 17
    Dim strServer17 As String '$Server17 of thread 17
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 17. It uses the Server17Type, RndS17 and LogS17
    ''' settings, and touches only index 17 of the shared arrays.
    ''' </summary>
    Private Sub Thread17PingIt() 'Thread to ping servers 17:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS17
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer17
            intLocalSpikeStatus = intPingMS17

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server17Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 17)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(17)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS17 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(17) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(17) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(17) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(17) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(17) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(17) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(17) = intLocalSpikeStatus
                    End If
                End If
                intPingMS17 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 18"
    ''' <summary>
    ''' Latest result for server 18, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS18 As Long  'result of thread 18
    Dim strServer18 As String '$Server18 of thread 18
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 18. It uses the Server18Type, RndS18 and LogS18
    ''' settings, and touches only index 18 of the shared arrays.
    ''' </summary>
    Private Sub Thread18PingIt() 'Thread to ping servers 18:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS18
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer18
            intLocalSpikeStatus = intPingMS18

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server18Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 18)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(18)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS18 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(18) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(18) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(18) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(18) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(18) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(18) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(18) = intLocalSpikeStatus
                    End If
                End If
                intPingMS18 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 19"
    ''' <summary>
    ''' Latest result for server 19, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS19 As Long  'result of thread 19
    Dim strServer19 As String '$Server19 of thread 19
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 19. It uses the Server19Type, RndS19 and LogS19
    ''' settings, and touches only index 19 of the shared arrays.
    ''' </summary>
    Private Sub Thread19PingIt() 'Thread to ping servers 19:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS19
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer19
            intLocalSpikeStatus = intPingMS19

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server19Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 19)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(19)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS19 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(19) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(19) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(19) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(19) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(19) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(19) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(19) = intLocalSpikeStatus
                    End If
                End If
                intPingMS19 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#Region "Server 20"
    ''' <summary>
    ''' Latest result for server 20, with the same codes as intPingMS8.
    ''' </summary>
    Dim intPingMS20 As Long  'result of thread 20
    Dim strServer20 As String '$Server20 of thread 20
    ''' <summary>
    ''' Same loop as Thread8PingIt, for server 20. It uses the Server20Type, RndS20 and LogS20
    ''' settings, and touches only index 20 of the shared arrays.
    ''' </summary>
    Private Sub Thread20PingIt() 'Thread to ping servers 20:
        Dim intLocalPingMS As Integer
        Dim blnRnd As Boolean = My.Settings.RndS20
        Dim intLocalSpikeStatus As Integer
        'This is the sub that will execute when the ping thread is value. It needs to be in a loop.
        While True
            'Get a copy of the variables being used by the thread tested by the main thread.
            'That way, these values won't change during the test.
            Dim strServer As String = strServer20
            intLocalSpikeStatus = intPingMS20

            Try 'Call the Ping/Port Checking Subs for All these Servers :
                Select Case My.Settings.Server20Type
                    Case "HTTP"
                        intLocalPingMS = checkURL(strServer, blnRnd, 20)
                    Case "ICMP"
                        intLocalPingMS = pingServer(strServer, blnRnd)
                    Case "AGENT"
                        intLocalPingMS = arrAgentData(20)
                    Case Else
                        intLocalPingMS = -3
                End Select

                'Wait an interval of time between checks
                Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally
                'Log to disk if required
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else : intLocalSpikeStatus = 0
                End If
                If My.Settings.SaveLog = True And My.Settings.LogS20 = True Then
                    If My.Settings.LogSpikes = True Then
                        If arrLastStatus(20) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(20) = intLocalSpikeStatus
                    ElseIf intLocalSpikeStatus = -1 Then
                        'A failure is only logged once the number of failed pings exceeds LogFailedTimes.
                        If arrFailedTimes(20) > My.Settings.LogFailedTimes Then
                            If arrLastStatus(20) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                            arrLastStatus(20) = intLocalSpikeStatus
                        End If
                    Else
                        If arrLastStatus(20) <> intLocalSpikeStatus Then AddToLog(strServer, intLocalPingMS)
                        arrLastStatus(20) = intLocalSpikeStatus
                    End If
                End If
                intPingMS20 = intLocalPingMS
            End Try
        End While
    End Sub

#End Region
#End Region
End Class
