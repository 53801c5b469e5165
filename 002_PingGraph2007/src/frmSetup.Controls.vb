' Fills the setup form's controls from the application's stored settings, and handles the form's
' other buttons: color pickers, column-header toggles for the monitor grid, file pickers, opening
' the help and log files, and restoring defaults. LoadSettings copies settings into the controls
' and is also called after a reset. The color-picker picture boxes and the grid cells then hold
' the user's edits. Nothing in this file writes the edited values back to My.Settings, except the
' reset. All eleven color buttons share ColorDialog1, and each one seeds it before showing it. The
' grid code assumes DataGridView1 already has 20 rows (indices 0 to 19) and at least six columns.
Imports System.IO
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only writes to controls and never reads them, so it can be run again at any time to show the
    ''' current My.Settings values. It must run after the grid rows exist, or Rows(n) throws for any
    ''' missing index.
    ''' </summary>
    Private Sub LoadSettings()
        'populate fields with data 

        'tab0
        chkShowLabels.Checked = My.Settings.ShowLabels
        ' Numeric settings are assigned straight to Text and converted to strings by Visual
        ' Basic's implicit conversion, so a stored 3 shows as "3".
        txtAllowedFailures.Text = My.Settings.AllowedFailures
        chkNoFragment.Checked = My.Settings.NoFragment
        txtPingInterval.Text = My.Settings.TestInterval
        ' The combo boxes are set by Text rather than by index, so the stored value is matched or
        ' shown as text, not by its position in the list.
        cboRandomization.Text = My.Settings.RandomVariation
        txtHTTPTimeout.Text = My.Settings.HTTPTimeout
        txtPingTimeout.Text = My.Settings.Timeout
        txtPingTTL.Text = My.Settings.TTL
        txtInputFile.Text = My.Settings.InputFile
        txtRInterval.Text = My.Settings.RefreshInterval
        cboLineWidth.Text = My.Settings.LineWidth

        'tab1 
        'set line colors
        picLine1.BackColor = My.Settings.Line1Col
        picLine2.BackColor = My.Settings.Line2Col
        picLine3.BackColor = My.Settings.Line3Col
        picLine4.BackColor = My.Settings.Line4Col
        picLine5.BackColor = My.Settings.Line5Col

        'tab2
        'load colors to color picturesboxes
        picBcolor.BackColor = My.Settings.BackColor
        picLColor.BackColor = My.Settings.LLabelsColor
        picUColor.BackColor = My.Settings.ULabelsColor
        picGBColor.BackColor = My.Settings.GraphBColor
        cboLFontSize.Text = My.Settings.LabelsFontSize

        'tab3
        'set error and timeout colors
        picErColor.BackColor = My.Settings.ErrorColor
        txtError.Text = My.Settings.ErrorText
        picTmColor.BackColor = My.Settings.TimeoutColor
        txtTimeout.Text = My.Settings.TimeoutText
        cboFonts.Text = My.Settings.LLFont

        'tab4
        'populate fields with data
        '1
        DataGridView1.Rows(0).Cells(1).Value = My.Settings.Server1
        DataGridView1.Rows(1).Cells(1).Value = My.Settings.Server2
        DataGridView1.Rows(2).Cells(1).Value = My.Settings.Server3
        DataGridView1.Rows(3).Cells(1).Value = My.Settings.Server4
        DataGridView1.Rows(4).Cells(1).Value = My.Settings.Server5
        '1h
        DataGridView1.Rows(5).Cells(1).Value = My.Settings.Server6
        DataGridView1.Rows(6).Cells(1).Value = My.Settings.Server7
        DataGridView1.Rows(7).Cells(1).Value = My.Settings.Server8
        DataGridView1.Rows(8).Cells(1).Value = My.Settings.Server9
        DataGridView1.Rows(9).Cells(1).Value = My.Settings.Server10
        '2
        DataGridView1.Rows(10).Cells(1).Value = My.Settings.Server11
        DataGridView1.Rows(11).Cells(1).Value = My.Settings.Server12
        DataGridView1.Rows(12).Cells(1).Value = My.Settings.Server13
        DataGridView1.Rows(13).Cells(1).Value = My.Settings.Server14
        DataGridView1.Rows(14).Cells(1).Value = My.Settings.Server15
        '2h
        DataGridView1.Rows(15).Cells(1).Value = My.Settings.Server16
        DataGridView1.Rows(16).Cells(1).Value = My.Settings.Server17
        DataGridView1.Rows(17).Cells(1).Value = My.Settings.Server18
        DataGridView1.Rows(18).Cells(1).Value = My.Settings.Server19
        DataGridView1.Rows(19).Cells(1).Value = My.Settings.Server20

        '1
        DataGridView1.Rows(0).Cells(2).Value = My.Settings.Label1
        DataGridView1.Rows(1).Cells(2).Value = My.Settings.Label2
        DataGridView1.Rows(2).Cells(2).Value = My.Settings.Label3
        DataGridView1.Rows(3).Cells(2).Value = My.Settings.Label4
        DataGridView1.Rows(4).Cells(2).Value = My.Settings.Label5
        '1h
        DataGridView1.Rows(5).Cells(2).Value = My.Settings.Label6
        DataGridView1.Rows(6).Cells(2).Value = My.Settings.Label7
        DataGridView1.Rows(7).Cells(2).Value = My.Settings.Label8
        DataGridView1.Rows(8).Cells(2).Value = My.Settings.Label9
        DataGridView1.Rows(9).Cells(2).Value = My.Settings.Label10
        '2
        DataGridView1.Rows(10).Cells(2).Value = My.Settings.Label11
        DataGridView1.Rows(11).Cells(2).Value = My.Settings.Label12
        DataGridView1.Rows(12).Cells(2).Value = My.Settings.Label13
        DataGridView1.Rows(13).Cells(2).Value = My.Settings.Label14
        DataGridView1.Rows(14).Cells(2).Value = My.Settings.Label15
        '2h
        DataGridView1.Rows(15).Cells(2).Value = My.Settings.Label16
        DataGridView1.Rows(16).Cells(2).Value = My.Settings.Label17
        DataGridView1.Rows(17).Cells(2).Value = My.Settings.Label18
        DataGridView1.Rows(18).Cells(2).Value = My.Settings.Label19
        DataGridView1.Rows(19).Cells(2).Value = My.Settings.Label20

        '1
        DataGridView1.Rows(0).Cells(3).Value = UCase(My.Settings.Server1Type)
        DataGridView1.Rows(1).Cells(3).Value = UCase(My.Settings.Server2Type)
        DataGridView1.Rows(2).Cells(3).Value = UCase(My.Settings.Server3Type)
        DataGridView1.Rows(3).Cells(3).Value = UCase(My.Settings.Server4Type)
        DataGridView1.Rows(4).Cells(3).Value = UCase(My.Settings.Server5Type)
        '1h
        DataGridView1.Rows(5).Cells(3).Value = UCase(My.Settings.Server6Type)
        DataGridView1.Rows(6).Cells(3).Value = UCase(My.Settings.Server7Type)
        DataGridView1.Rows(7).Cells(3).Value = UCase(My.Settings.Server8Type)
        DataGridView1.Rows(8).Cells(3).Value = UCase(My.Settings.Server9Type)
        DataGridView1.Rows(9).Cells(3).Value = UCase(My.Settings.Server10Type)
        '2
        DataGridView1.Rows(10).Cells(3).Value = UCase(My.Settings.Server11Type)
        DataGridView1.Rows(11).Cells(3).Value = UCase(My.Settings.Server12Type)
        DataGridView1.Rows(12).Cells(3).Value = UCase(My.Settings.Server13Type)
        DataGridView1.Rows(13).Cells(3).Value = UCase(My.Settings.Server14Type)
        DataGridView1.Rows(14).Cells(3).Value = UCase(My.Settings.Server15Type)
        '2h
        DataGridView1.Rows(15).Cells(3).Value = UCase(My.Settings.Server16Type)
        DataGridView1.Rows(16).Cells(3).Value = UCase(My.Settings.Server17Type)
        DataGridView1.Rows(17).Cells(3).Value = UCase(My.Settings.Server18Type)
        DataGridView1.Rows(18).Cells(3).Value = UCase(My.Settings.Server19Type)
        DataGridView1.Rows(19).Cells(3).Value = UCase(My.Settings.Server20Type)

        '1
        DataGridView1.Rows(0).Cells(4).Value = My.Settings.LogS1
        DataGridView1.Rows(1).Cells(4).Value = My.Settings.LogS2
        DataGridView1.Rows(2).Cells(4).Value = My.Settings.LogS3
        DataGridView1.Rows(3).Cells(4).Value = My.Settings.LogS4
        DataGridView1.Rows(4).Cells(4).Value = My.Settings.LogS5
        '1h
        DataGridView1.Rows(5).Cells(4).Value = My.Settings.LogS6
        DataGridView1.Rows(6).Cells(4).Value = My.Settings.LogS7
        DataGridView1.Rows(7).Cells(4).Value = My.Settings.LogS8
        DataGridView1.Rows(8).Cells(4).Value = My.Settings.LogS9
        DataGridView1.Rows(9).Cells(4).Value = My.Settings.LogS10
        '2
        DataGridView1.Rows(10).Cells(4).Value = My.Settings.LogS11
        DataGridView1.Rows(11).Cells(4).Value = My.Settings.LogS12
        DataGridView1.Rows(12).Cells(4).Value = My.Settings.LogS13
        DataGridView1.Rows(13).Cells(4).Value = My.Settings.LogS14
        DataGridView1.Rows(14).Cells(4).Value = My.Settings.LogS15
        '2h
        DataGridView1.Rows(15).Cells(4).Value = My.Settings.LogS16
        DataGridView1.Rows(16).Cells(4).Value = My.Settings.LogS17
        DataGridView1.Rows(17).Cells(4).Value = My.Settings.LogS18
        DataGridView1.Rows(18).Cells(4).Value = My.Settings.LogS19
        DataGridView1.Rows(19).Cells(4).Value = My.Settings.LogS20

        '1
        DataGridView1.Rows(0).Cells(5).Value = My.Settings.RndS1
        DataGridView1.Rows(1).Cells(5).Value = My.Settings.RndS2
        DataGridView1.Rows(2).Cells(5).Value = My.Settings.RndS3
        DataGridView1.Rows(3).Cells(5).Value = My.Settings.RndS4
        DataGridView1.Rows(4).Cells(5).Value = My.Settings.RndS5
        '1h
        DataGridView1.Rows(5).Cells(5).Value = My.Settings.RndS6
        DataGridView1.Rows(6).Cells(5).Value = My.Settings.RndS7
        DataGridView1.Rows(7).Cells(5).Value = My.Settings.RndS8
        DataGridView1.Rows(8).Cells(5).Value = My.Settings.RndS9
        DataGridView1.Rows(9).Cells(5).Value = My.Settings.RndS10
        '2
        DataGridView1.Rows(10).Cells(5).Value = My.Settings.RndS11
        DataGridView1.Rows(11).Cells(5).Value = My.Settings.RndS12
        DataGridView1.Rows(12).Cells(5).Value = My.Settings.RndS13
        DataGridView1.Rows(13).Cells(5).Value = My.Settings.RndS14
        DataGridView1.Rows(14).Cells(5).Value = My.Settings.RndS15
        '2h
        DataGridView1.Rows(15).Cells(5).Value = My.Settings.RndS16
        DataGridView1.Rows(16).Cells(5).Value = My.Settings.RndS17
        DataGridView1.Rows(17).Cells(5).Value = My.Settings.RndS18
        DataGridView1.Rows(18).Cells(5).Value = My.Settings.RndS19
        DataGridView1.Rows(19).Cells(5).Value = My.Settings.RndS20

        'tab5
        txtLogFailedTimes.Text = My.Settings.LogFailedTimes
        chkStartMax.Checked = My.Settings.StartMax
        chkLogSpikes.Checked = My.Settings.LogSpikes
        chkOldPing.Checked = My.Settings.OldPing
        chkSaveLog.Checked = My.Settings.SaveLog
        txtLogFile.Text = My.Settings.LogFile
        txtAgentFile.Text = My.Settings.AgentFile
        txtAReloadInterval.Text = My.Settings.AgentInterval

        ' Fixed about-box text; only the version number comes from the running application.
        Label100.Text = "PingGraph MultiMonitor 2007 Demo"
        Label101.Text = "Multithread application v" & Application.ProductVersion & " written by Sam Porter on VB2005 Express."
        Label102.Text = "Copyright (c) 2006 - 2007 Ixleria, LLC. - Redistribute in Original format only."
        Label103.Text = "Two monitor Demo."
        ' The data source comes from frmMain.strSource, and the explanation below is chosen by
        ' comparing it to the literal "Settings File".
        Label104.Text = "Data Source = " & frmMain.strSource
        ' When monitors come from the settings, the text gives the external file line format, for
        ' example "server.com,label,icmp". Otherwise it names the sensor file, whose entries
        ' replace the server and label settings.
        If frmMain.strSource = "Settings File" Then
            Label105.Text = "Protocols supported in this version: ICMP, HTTP and AGENT" & ControlChars.NewLine _
                            & "Severs and Labels data loaded from Program Setings.  External Sensor text file can be loaded at intervals." & ControlChars.NewLine _
                             & "Format: server.com,label,icmp.  Some settings change require program restart to take effect."
        Else
            Label105.Text = "Protocols supported in this version: ICMP, HTTP and AGENT" & ControlChars.NewLine _
                             & "Sensor file [" & frmMain.strSource & "] overrides Sensor and Labels settings." & ControlChars.NewLine _
            & "Some settings change require program restart to take effect."
        End If


    End Sub

    ''' <summary>
    ''' A header click flips a whole column for all 20 rows instead of sorting it. x is declared
    ''' once and reused by both branches below.
    ''' </summary>
    Private Sub DataGridView1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Dim x As Integer
        ' The current state is read from the log flag in row index 1 only. If that cell is true,
        ' every row is cleared; otherwise every row is set, so a mixed column always ends up
        ' uniform.
        If e.ColumnIndex = 4 Then
            If DataGridView1.Rows(1).Cells(4).Value Then
                For x = 0 To 19
                    DataGridView1.Rows(x).Cells(4).Value = False
                Next
            Else
                For x = 0 To 19
                    DataGridView1.Rows(x).Cells(4).Value = True
                Next
            End If
        End If

        ' Every row gets the same type: if the examined cell reads "HTTP", all rows become "ICMP",
        ' and otherwise all rows become "HTTP". Any mix of types, including AGENT rows, collapses
        ' to one protocol.
        If e.ColumnIndex = 3 Then
            If DataGridView1.Rows(x).Cells(3).Value = "HTTP" Then
                For x = 0 To 19
                    DataGridView1.Rows(x).Cells(3).Value = "ICMP"
                Next
            Else
                For x = 0 To 19
                    DataGridView1.Rows(x).Cells(3).Value = "HTTP"
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Every color button uses this pattern. It seeds the shared dialog with the swatch's current
    ''' color so the dialog opens on it and does not show the previous button's choice. It then
    ''' stores the result in the swatch's BackColor, not in My.Settings.
    ''' </summary>
    Private Sub btnWBColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWBColor.Click
        ColorDialog1.Color = Me.picBcolor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picBcolor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' This button edits the color held in picLColor; LoadSettings fills that swatch from
    ''' LLabelsColor.
    ''' </summary>
    Private Sub btnLBColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLBColor.Click
        ColorDialog1.Color = Me.picLColor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLColor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' This button edits the color held in picGBColor; LoadSettings fills that swatch from
    ''' GraphBColor.
    ''' </summary>
    Private Sub btnGBcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGBcolor.Click
        ColorDialog1.Color = Me.picGBColor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picGBColor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' This button edits the color held in picUColor; LoadSettings fills that swatch from
    ''' ULabelsColor.
    ''' </summary>
    Private Sub btnULColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnULColor.Click
        ColorDialog1.Color = Me.picUColor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picUColor.BackColor = ColorDialog1.Color
    End Sub
    ''' <summary>
    ''' This button edits the error color swatch, which sits next to txtError, the text tied to the
    ''' same setting group.
    ''' </summary>
    Private Sub btnErColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErColor.Click
        ColorDialog1.Color = Me.picErColor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picErColor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' This button edits the timeout color swatch, which sits next to txtTimeout.
    ''' </summary>
    Private Sub btnTmColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTmColor.Click
        ColorDialog1.Color = Me.picTmColor.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picTmColor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' The five line buttons each edit only their own swatch; line N maps to picLineN and to the
    ''' LineNCol setting read in LoadSettings.
    ''' </summary>
    Private Sub btnLine1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine1.Click
        ColorDialog1.Color = Me.picLine1.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLine1.BackColor = ColorDialog1.Color
    End Sub

    Private Sub btnLine2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine2.Click
        ColorDialog1.Color = Me.picLine2.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLine2.BackColor = ColorDialog1.Color
    End Sub

    Private Sub btnLine3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine3.Click
        ColorDialog1.Color = Me.picLine3.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLine3.BackColor = ColorDialog1.Color
    End Sub

    Private Sub btnLine4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine4.Click
        ColorDialog1.Color = Me.picLine4.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLine4.BackColor = ColorDialog1.Color
    End Sub

    Private Sub btnLine5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine5.Click
        ColorDialog1.Color = Me.picLine5.BackColor
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.None _
       Then Me.picLine5.BackColor = ColorDialog1.Color
    End Sub


   
    ''' <summary>
    ''' DefaultButton2 makes No the default, so pressing Enter does not reset. The order below
    ''' matters: Reset restores My.Settings to its defaults, and LoadSettings then refreshes the
    ''' controls. Without the reload, the form would keep showing the old values.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        If MsgBox("Loading default/embeded program settings will reset any settings changed since the installation.  Proceed?   ", _
             MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) _
             = MsgBoxResult.Yes Then
            My.Settings.Reset()
            LoadSettings()
        End If
    End Sub

    ''' <summary>
    ''' The help file is expected next to the executable. Its path is built from the executable's
    ''' folder, so it does not depend on the current working directory.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim objProc As New Process()
        Dim objProcessInfo As New System.Diagnostics.ProcessStartInfo(Path.GetDirectoryName(Application.ExecutablePath) _
        & "\PingGraph MultiMonitor 2007.pdf")

        Try

            ' The file is checked before starting so a missing file gives a message showing the
            ' full path. Exit Sub inside Try still runs the Finally block, so the Process object
            ' is disposed on this path too.
            If IO.File.Exists(Path.GetDirectoryName(Application.ExecutablePath) & "\PingGraph MultiMonitor 2007.pdf") = False Then
                MsgBox("Help file not available in the program folder.  " & ControlChars.NewLine _
                       & "[" & Path.GetDirectoryName(Application.ExecutablePath) & "\PingGraph MultiMonitor 2007.pdf] ")
                Exit Sub
            End If
            objProc.StartInfo = objProcessInfo
            ' Starting a document path relies on the shell opening it with whatever program is
            ' registered for .pdf files. Failures such as having no registered viewer land in the
            ' Catch block.
            objProc.Start()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & " has occured.")
        Finally
            ' Disposing the Process object only releases this form's handle; the viewer it
            ' launched keeps running.
            objProc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Focused is true only when the user is working the checkbox itself. When LoadSettings sets
    ''' Checked from code, focus is elsewhere, so the warning appears only for a real user click
    ''' that turns logging on.
    ''' </summary>
    Private Sub chkSaveLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveLog.CheckedChanged
        If chkSaveLog.Checked = True And chkSaveLog.Focused = True Then
            MsgBox("Please select monitors to log at Monitors tab.  " & ControlChars.NewLine _
            & "Log file size will not be limited. An unstable network can cause HUGE log files.   ", vbInformation)
        End If

    End Sub

    ''' <summary>
    ''' The log path is built from My.Settings.LogFile, not from txtLogFile.Text, so a name just
    ''' typed but not yet saved is not the one opened. The name is always joined to the program
    ''' folder.
    ''' </summary>
    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        Dim objProc As New Process()
        Dim objProcessInfo As New System.Diagnostics.ProcessStartInfo(Path.GetDirectoryName(Application.ExecutablePath) _
        & "\" & My.Settings.LogFile)

        Try

            ' For example, if LogFile is "log.txt" and the program runs from C:\App, the file
            ' checked and opened is C:\App\log.txt.
            If IO.File.Exists(Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.LogFile) = False Then
                MsgBox("Log file not available in the program folder.  " & ControlChars.NewLine _
                       & "[" & Path.GetDirectoryName(Application.ExecutablePath) _
                       & "\" & My.Settings.LogFile & "] ")
                Exit Sub
            End If
            objProc.StartInfo = objProcessInfo
            objProc.Start()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & " has occured.")
        Finally
            objProc.Dispose()
        End Try
        ' Focus moves back to the first tab's checkbox after a successful open or an error. When
        ' the file is missing, the Exit Sub above skips this line.
        chkShowLabels.Focus()
    End Sub

    ''' <summary>
    ''' Entering a tab clears any status message left from another tab.
    ''' </summary>
    Private Sub TabPage1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        lblStatus.Text = ""
    End Sub

    Private Sub TabPage5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage5.Enter
        lblStatus.Text = ""
    End Sub

    Private Sub TabPage2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblStatus.Text = ""
    End Sub

    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label56.Click

    End Sub

    ''' <summary>
    ''' The dialog opens in the program folder, pre-filled with the current agent file name. A file
    ''' chosen inside the program folder is stored as a bare name and anything else as a full path.
    ''' For example, with the program in C:\App, picking C:\App\agents.txt stores "agents.txt",
    ''' while D:\x\a.txt is stored in full.
    ''' </summary>
    Private Sub btnAgent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgent.Click
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.FileName = txtAgentFile.Text
        dlgOpen.Title = "Locate PGMM Agent File"
        dlgOpen.InitialDirectory = Path.GetDirectoryName(Application.ExecutablePath)
        dlgOpen.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        dlgOpen.RestoreDirectory = True
        ' Any result other than Cancel is taken as a choice, and the text box is left unchanged on
        ' Cancel.
        If dlgOpen.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Folder names are compared as plain strings. The file name is shortened only when the
            ' chosen file's folder string equals the program folder string exactly.
            If Path.GetDirectoryName(dlgOpen.FileName) = Path.GetDirectoryName(Application.ExecutablePath) Then
                txtAgentFile.Text = Path.GetFileName(dlgOpen.FileName)
            Else
                txtAgentFile.Text = dlgOpen.FileName
            End If
        End If
        dlgOpen = Nothing
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' This works the same way as the agent picker, but for the monitor (sensor) input file. The
    ''' result goes to txtInputFile: a bare name for files in the program folder, and a full path
    ''' otherwise.
    ''' </summary>
    Private Sub btnServerFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerFile.Click
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.FileName = txtInputFile.Text
        dlgOpen.Title = "Locate Monitor (Sensor) File"
        dlgOpen.InitialDirectory = Path.GetDirectoryName(Application.ExecutablePath)
        dlgOpen.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        dlgOpen.RestoreDirectory = True
        ' Cancelling keeps the previous input file text, so the field is never cleared by this
        ' dialog.
        If dlgOpen.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            If Path.GetDirectoryName(dlgOpen.FileName) = Path.GetDirectoryName(Application.ExecutablePath) Then
                txtInputFile.Text = Path.GetFileName(dlgOpen.FileName)
            Else
                txtInputFile.Text = dlgOpen.FileName
            End If
        End If
        dlgOpen = Nothing
    End Sub
End Class
