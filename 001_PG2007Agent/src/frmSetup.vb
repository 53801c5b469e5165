' Lets the user edit the monitor's settings and up to 20 server entries in a four-column grid, and
' saves them to My.Settings. The Load handler builds the 20 grid rows, and LoadSettings then
' copies the stored settings into the controls. The OK handler copies the controls back, saves,
' and makes frmMain reload its settings and retest the network. The grid's row order maps
' one-to-one onto the numbered Server, Label and ServerType settings, so row 0 is entry 1. The
' remaining handlers reset to defaults, toggle whole grid columns, open the help file and
' test-write the agent output file.
Imports System.Net.NetworkInformation
Imports System.IO
Imports System.Resources


Public Class frmSetup

    ''' <summary>
    ''' Text boxes are converted with CInt/CLng one by one. If any text is not a valid number, the
    ''' conversion throws and the Catch shows the message and keeps the dialog open. Settings
    ''' assigned before the failing line stay changed in memory but are not saved, because Save is
    ''' never reached.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If My.Settings.InputFile = frmMain.strSource Then
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            My.Settings.NoFragment = chkNoFragment.Checked
            My.Settings.TestInterval = CInt(txtPingInterval.Text)
            My.Settings.HTTPTimeout = CInt(txtHTTPTimeout.Text)
            My.Settings.Timeout = CInt(txtPingTimeout.Text)
            My.Settings.TTL = CInt(txtPingTTL.Text)
            My.Settings.InputFile = txtInputFile.Text
            My.Settings.RefreshInterval = CLng(txtRInterval.Text)
            My.Settings.AgentFile = txtAgentFile.Text
            My.Settings.AgentWriteInterval = CInt(txtWInterval.Text)

            ' Grid columns are read by fixed index: 1 is the server, 2 the label, 3 the protocol.
            ' Rows 0 to 19 must exist, or indexing throws into the Catch. Empty cells pass their
            ' Nothing value straight into the setting.
            With My.Settings
                .Label1 = DataGridView1.Rows(0).Cells(2).Value
                .Label2 = DataGridView1.Rows(1).Cells(2).Value
                .Label3 = DataGridView1.Rows(2).Cells(2).Value
                .Label4 = DataGridView1.Rows(3).Cells(2).Value
                .Label5 = DataGridView1.Rows(4).Cells(2).Value
                .Label6 = DataGridView1.Rows(5).Cells(2).Value
                .Label7 = DataGridView1.Rows(6).Cells(2).Value
                .Label8 = DataGridView1.Rows(7).Cells(2).Value
                .Label9 = DataGridView1.Rows(8).Cells(2).Value
                .Label10 = DataGridView1.Rows(9).Cells(2).Value
                .Label11 = DataGridView1.Rows(10).Cells(2).Value
                .Label12 = DataGridView1.Rows(11).Cells(2).Value
                .Label13 = DataGridView1.Rows(12).Cells(2).Value
                .Label14 = DataGridView1.Rows(13).Cells(2).Value
                .Label15 = DataGridView1.Rows(14).Cells(2).Value
                .Label16 = DataGridView1.Rows(15).Cells(2).Value
                .Label17 = DataGridView1.Rows(16).Cells(2).Value
                .Label18 = DataGridView1.Rows(17).Cells(2).Value
                .Label19 = DataGridView1.Rows(18).Cells(2).Value
                .Label20 = DataGridView1.Rows(19).Cells(2).Value

                .Server1 = DataGridView1.Rows(0).Cells(1).Value
                .Server2 = DataGridView1.Rows(1).Cells(1).Value
                .Server3 = DataGridView1.Rows(2).Cells(1).Value
                .Server4 = DataGridView1.Rows(3).Cells(1).Value
                .Server5 = DataGridView1.Rows(4).Cells(1).Value
                .Server6 = DataGridView1.Rows(5).Cells(1).Value
                .Server7 = DataGridView1.Rows(6).Cells(1).Value
                .Server8 = DataGridView1.Rows(7).Cells(1).Value
                .Server9 = DataGridView1.Rows(8).Cells(1).Value
                .Server10 = DataGridView1.Rows(9).Cells(1).Value
                .Server11 = DataGridView1.Rows(10).Cells(1).Value
                .Server12 = DataGridView1.Rows(11).Cells(1).Value
                .Server13 = DataGridView1.Rows(12).Cells(1).Value
                .Server14 = DataGridView1.Rows(13).Cells(1).Value
                .Server15 = DataGridView1.Rows(14).Cells(1).Value
                .Server16 = DataGridView1.Rows(15).Cells(1).Value
                .Server17 = DataGridView1.Rows(16).Cells(1).Value
                .Server18 = DataGridView1.Rows(17).Cells(1).Value
                .Server19 = DataGridView1.Rows(18).Cells(1).Value
                .Server20 = DataGridView1.Rows(19).Cells(1).Value

                .Server1Type = DataGridView1.Rows(0).Cells(3).Value
                .Server2Type = DataGridView1.Rows(1).Cells(3).Value
                .Server3Type = DataGridView1.Rows(2).Cells(3).Value
                .Server4Type = DataGridView1.Rows(3).Cells(3).Value
                .Server5Type = DataGridView1.Rows(4).Cells(3).Value
                .Server6Type = DataGridView1.Rows(5).Cells(3).Value
                .Server7Type = DataGridView1.Rows(6).Cells(3).Value
                .Server8Type = DataGridView1.Rows(7).Cells(3).Value
                .Server9Type = DataGridView1.Rows(8).Cells(3).Value
                .Server10Type = DataGridView1.Rows(9).Cells(3).Value
                .Server11Type = DataGridView1.Rows(10).Cells(3).Value
                .Server12Type = DataGridView1.Rows(11).Cells(3).Value
                .Server13Type = DataGridView1.Rows(12).Cells(3).Value
                .Server14Type = DataGridView1.Rows(13).Cells(3).Value
                .Server15Type = DataGridView1.Rows(14).Cells(3).Value
                .Server16Type = DataGridView1.Rows(15).Cells(3).Value
                .Server17Type = DataGridView1.Rows(16).Cells(3).Value
                .Server18Type = DataGridView1.Rows(17).Cells(3).Value
                .Server19Type = DataGridView1.Rows(18).Cells(3).Value
                .Server20Type = DataGridView1.Rows(19).Cells(3).Value
            End With

            ' The order matters: the settings are persisted first, so frmMain.LoadSettings reads
            ' the new values before TestConnection refreshes frmMain's network-access flag.
            My.Settings.Save()
            frmMain.LoadSettings()
            frmMain.bolNetAccess = frmMain.TestConnection()
            ' Setting DialogResult tells the caller that OK was chosen. Close then hides the modal
            ' dialog, while the rest of this handler still runs.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            ' Shown only after a successful save, not after a failed conversion.
            MsgBox("Please restart the program for changes to take effect.   ", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Leaves My.Settings untouched, so any edits in the form are discarded.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' The RowCount check ensures the 20 rows are only built when the grid starts empty, so opening
    ''' the form again does not duplicate them.
    ''' </summary>
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        If DataGridView1.RowCount < 1 Then

            For i = 0 To 19
                ' Because one operand is an Integer, VB's + adds numerically rather than
                ' concatenating. The first cell therefore holds 1 through 20 as i goes from 0 to
                ' 19.
                DataGridView1.Rows.Add("1" + i)
                ' Blank label and ICMP protocol are placeholders that LoadSettings overwrites
                ' straight away with stored values.
                DataGridView1.Rows(i).Cells(2).Value = ""
                DataGridView1.Rows(i).Cells(3).Value = "ICMP"
            Next

        End If

        LoadSettings()
    End Sub

    ''' <summary>
    ''' Mirrors btnOK_Click in reverse, using the same column indexes and row-to-setting mapping.
    ''' Any change to one side must be matched on the other.
    ''' </summary>
    Private Sub LoadSettings()

        chkNoFragment.Checked = My.Settings.NoFragment
        ' Numeric settings are assigned to Text through VB's implicit conversion to string. For
        ' example, a TestInterval of 1000 appears as "1000".
        txtPingInterval.Text = My.Settings.TestInterval
        txtHTTPTimeout.Text = My.Settings.HTTPTimeout
        txtPingTimeout.Text = My.Settings.Timeout
        txtPingTTL.Text = My.Settings.TTL
        txtInputFile.Text = My.Settings.InputFile
        txtRInterval.Text = My.Settings.RefreshInterval
        txtAgentFile.Text = My.Settings.AgentFile
        txtWInterval.Text = My.Settings.AgentWriteInterval

        DataGridView1.Rows(0).Cells(1).Value = My.Settings.Server1
        DataGridView1.Rows(1).Cells(1).Value = My.Settings.Server2
        DataGridView1.Rows(2).Cells(1).Value = My.Settings.Server3
        DataGridView1.Rows(3).Cells(1).Value = My.Settings.Server4
        DataGridView1.Rows(4).Cells(1).Value = My.Settings.Server5
        DataGridView1.Rows(5).Cells(1).Value = My.Settings.Server6
        DataGridView1.Rows(6).Cells(1).Value = My.Settings.Server7
        DataGridView1.Rows(7).Cells(1).Value = My.Settings.Server8
        DataGridView1.Rows(8).Cells(1).Value = My.Settings.Server9
        DataGridView1.Rows(9).Cells(1).Value = My.Settings.Server10
        DataGridView1.Rows(10).Cells(1).Value = My.Settings.Server11
        DataGridView1.Rows(11).Cells(1).Value = My.Settings.Server12
        DataGridView1.Rows(12).Cells(1).Value = My.Settings.Server13
        DataGridView1.Rows(13).Cells(1).Value = My.Settings.Server14
        DataGridView1.Rows(14).Cells(1).Value = My.Settings.Server15
        DataGridView1.Rows(15).Cells(1).Value = My.Settings.Server16
        DataGridView1.Rows(16).Cells(1).Value = My.Settings.Server17
        DataGridView1.Rows(17).Cells(1).Value = My.Settings.Server18
        DataGridView1.Rows(18).Cells(1).Value = My.Settings.Server19
        DataGridView1.Rows(19).Cells(1).Value = My.Settings.Server20

        DataGridView1.Rows(0).Cells(2).Value = My.Settings.Label1
        DataGridView1.Rows(1).Cells(2).Value = My.Settings.Label2
        DataGridView1.Rows(2).Cells(2).Value = My.Settings.Label3
        DataGridView1.Rows(3).Cells(2).Value = My.Settings.Label4
        DataGridView1.Rows(4).Cells(2).Value = My.Settings.Label5
        DataGridView1.Rows(5).Cells(2).Value = My.Settings.Label6
        DataGridView1.Rows(6).Cells(2).Value = My.Settings.Label7
        DataGridView1.Rows(7).Cells(2).Value = My.Settings.Label8
        DataGridView1.Rows(8).Cells(2).Value = My.Settings.Label9
        DataGridView1.Rows(9).Cells(2).Value = My.Settings.Label10
        DataGridView1.Rows(10).Cells(2).Value = My.Settings.Label11
        DataGridView1.Rows(11).Cells(2).Value = My.Settings.Label12
        DataGridView1.Rows(12).Cells(2).Value = My.Settings.Label13
        DataGridView1.Rows(13).Cells(2).Value = My.Settings.Label14
        DataGridView1.Rows(14).Cells(2).Value = My.Settings.Label15
        DataGridView1.Rows(15).Cells(2).Value = My.Settings.Label16
        DataGridView1.Rows(16).Cells(2).Value = My.Settings.Label17
        DataGridView1.Rows(17).Cells(2).Value = My.Settings.Label18
        DataGridView1.Rows(18).Cells(2).Value = My.Settings.Label19
        DataGridView1.Rows(19).Cells(2).Value = My.Settings.Label20

        ' UCase normalises the stored protocol, so a saved "http" shows as "HTTP". The
        ' header-click toggle compares against upper-case "HTTP".
        DataGridView1.Rows(0).Cells(3).Value = UCase(My.Settings.Server1Type)
        DataGridView1.Rows(1).Cells(3).Value = UCase(My.Settings.Server2Type)
        DataGridView1.Rows(2).Cells(3).Value = UCase(My.Settings.Server3Type)
        DataGridView1.Rows(3).Cells(3).Value = UCase(My.Settings.Server4Type)
        DataGridView1.Rows(4).Cells(3).Value = UCase(My.Settings.Server5Type)
        DataGridView1.Rows(5).Cells(3).Value = UCase(My.Settings.Server6Type)
        DataGridView1.Rows(6).Cells(3).Value = UCase(My.Settings.Server7Type)
        DataGridView1.Rows(7).Cells(3).Value = UCase(My.Settings.Server8Type)
        DataGridView1.Rows(8).Cells(3).Value = UCase(My.Settings.Server9Type)
        DataGridView1.Rows(9).Cells(3).Value = UCase(My.Settings.Server10Type)
        DataGridView1.Rows(10).Cells(3).Value = UCase(My.Settings.Server11Type)
        DataGridView1.Rows(11).Cells(3).Value = UCase(My.Settings.Server12Type)
        DataGridView1.Rows(12).Cells(3).Value = UCase(My.Settings.Server13Type)
        DataGridView1.Rows(13).Cells(3).Value = UCase(My.Settings.Server14Type)
        DataGridView1.Rows(14).Cells(3).Value = UCase(My.Settings.Server15Type)
        DataGridView1.Rows(15).Cells(3).Value = UCase(My.Settings.Server16Type)
        DataGridView1.Rows(16).Cells(3).Value = UCase(My.Settings.Server17Type)
        DataGridView1.Rows(17).Cells(3).Value = UCase(My.Settings.Server18Type)
        DataGridView1.Rows(18).Cells(3).Value = UCase(My.Settings.Server19Type)
        DataGridView1.Rows(19).Cells(3).Value = UCase(My.Settings.Server20Type)

        chkOldPing.Checked = My.Settings.OldPing

        Label100.Text = "PingGraph 2007 Agent"
        Label101.Text = "Part of PingGraph Multimonitor 2007 application v" & Application.ProductVersion & " written by Jane Doe."
        Label102.Text = "Copyright (c) 2006 - 2007 Example Software, LLC. - Redistribution Prohibited!"
        Label103.Text = "Part of PingGraph Multimonitor 2007 Single Copy License."
        ' frmMain.strSource is either the literal "Settings File" or the name of a servers file.
        ' The help text below is chosen by that comparison.
        Label104.Text = "Data Source = " & frmMain.strSource
        If frmMain.strSource = "Settings File" Then
            Label105.Text = "Protocols supported in this version: ICMP, HTTP" & vbCrLf & _
                           "Severs and Labels data loaded from Program Setings.  External Servers text file can be put in the program folder." & vbCrLf & _
                           "Format: server.com,label,icmp.  Some settings change require program restart to take effect."
        Else
            Label105.Text = "Protocols supported in this version: ICMP, HTTP" & vbCrLf & _
                        "Servers file [" & frmMain.strSource & "] in program folder overrides Severs and Labels settings." & vbCrLf & _
                        "Some settings change require program restart to take effect."
        End If

    End Sub

    ''' <summary>
    ''' Clicking a column header sets one value across all 20 rows. The new value is the opposite of
    ''' a single sample row's value.
    ''' </summary>
    Private Sub DataGridView1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Dim i As Integer

        ' clicking on the column header changes all entries
        If e.ColumnIndex = 4 Then
            ' Row 1's check value decides the direction. If it is True, every row is cleared. If
            ' it is False or unset (Nothing converts to False), every row is checked.
            If DataGridView1.Rows(1).Cells(4).Value Then
                For i = 0 To 19
                    DataGridView1.Rows(i).Cells(4).Value = False
                Next
            Else
                For i = 0 To 19
                    DataGridView1.Rows(i).Cells(4).Value = True
                Next
            End If
        End If
        ' header click changing Protocol cell
        If e.ColumnIndex = 3 Then
            ' Here i is still 0, since the column-4 loop does not run on a column-3 click, so row
            ' 0 is the sample. Example: if row 0 is "HTTP", all rows become "ICMP". Any other
            ' value, including "ICMP", switches all rows to "HTTP".
            If DataGridView1.Rows(i).Cells(3).Value = "HTTP" Then
                For i = 0 To 19
                    DataGridView1.Rows(i).Cells(3).Value = "ICMP"
                Next
            Else
                For i = 0 To 19
                    DataGridView1.Rows(i).Cells(3).Value = "HTTP"
                Next
            End If
        End If


    End Sub

    ''' <summary>
    ''' The confirmation defaults to No (DefaultButton2), so pressing Enter does not reset. After
    ''' Reset, LoadSettings refreshes the controls from the restored defaults. Nothing here calls
    ''' frmMain, so the main form sees the values on its next load.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click

        If MsgBox("Loading default/embeded program settings will reset any settings changed since the installation.  Proceed?   ", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            My.Settings.Reset()
            LoadSettings()
        End If

    End Sub


    ''' <summary>
    ''' The help document is looked up only in the executable's folder. The existence check shows
    ''' the full expected path instead of letting Start fail.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim objGenProcess As New Process
        Dim objGenStart As New ProcessStartInfo(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\PingGraph 2007 Agent.pdf")

        Try
            If Not System.IO.File.Exists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\PingGraph 2007 Agent.pdf") Then
                MsgBox("Help file not available in the program folder.  " & vbCrLf & "[" & System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\PingGraph 2007 Agent.pdf] ")
                Return
            End If
            objGenProcess.StartInfo = objGenStart
            ' Starting a process on a document path opens it with the application associated with
            ' that file type.
            objGenProcess.Start()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & " has occured.", MsgBoxStyle.Exclamation)
        Finally
            ' Dispose releases only this Process object. The opened viewer keeps running.
            objGenProcess.Dispose()
        End Try

    End Sub

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objGenProcess As New Process
        Dim objGenStart As New ProcessStartInfo(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.AgentFile)

        Try
            If Not System.IO.File.Exists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.AgentFile) Then
                MsgBox("Log file not available in the program folder.  " & vbCrLf & "[" & System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.AgentFile & "] ")
                Return
            End If
            objGenProcess.StartInfo = objGenStart
            objGenProcess.Start()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & " has occured.")
        Finally
            objGenProcess.Dispose()
        End Try
    End Sub


    Private Sub TabPage0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        lblStatus.Text = ""
    End Sub
    Private Sub TabPage1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        lblStatus.Text = ""
    End Sub
    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        lblStatus.Text = ""
    End Sub


    ''' <summary>
    ''' Writes one timestamped line to the path currently typed in txtAgentFile, not the saved
    ''' setting, so the path can be tested before pressing OK. A relative path resolves against the
    ''' current working directory.
    ''' </summary>
    Private Sub btnAgentTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgentTest.Click
        Dim objFile

        Try
            Label5.Text = ""
            Me.Cursor = Cursors.WaitCursor
            ' Create new stream, write to the file.
            objFile = File.CreateText(txtAgentFile.Text)
            ' The Using block disposes the writer even if WriteLine throws. The explicit Flush and
            ' Close are followed by that dispose.
            Using objFile
                objFile.WriteLine("Test from Settings Test button - " & Now)
                objFile.Flush()
                objFile.Close()
            End Using
            ' Label5 reports success only when the whole write finished. Any failure, such as a
            ' bad directory or denied access, lands in the Catch, which reports it both in the
            ' label and in a message box.
            Label5.Text = txtAgentFile.Text & " - OK"
        Catch ex As Exception
            Label5.Text = "Cannot write file - " & ex.Message
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
