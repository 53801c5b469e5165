' Settings dialog that copies its controls into My.Settings and applies them to the running main
' form. On load it fills the font list with the installed font families and seeds a 20-row server
' grid when the grid is empty. OK stops frmMain's worker threads, writes every control and grid
' cell to My.Settings, saves, reloads frmMain's settings and agent data, closes the dialog and
' restarts the threads. Grid row i feeds the settings numbered i + 1, with column 1 as server, 2
' as label, 3 as type, 4 as LogS and 5 as RndS. Cancel closes without writing anything.
Imports System.Drawing.Text

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Threads are stopped before any setting changes and restarted only after frmMain has
    ''' reloaded, so the workers run only once the new values are all written. Any exception, such
    ''' as a text box holding a non-numeric value for a numeric setting, jumps straight to the
    ''' message box. That skips Save, the reload and RunThreads, so the threads stay stopped and the
    ''' dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            frmMain.StopThreads()
            ' Lets pending window messages be processed before the settings are changed.
            My.Application.DoEvents()

            My.Settings.ShowLabels = chkShowLabels.Checked
            ' Text values are converted implicitly to each setting's type. A value that cannot be
            ' converted throws here and aborts the rest of the method.
            My.Settings.AllowedFailures = txtAllowedFailures.Text
            My.Settings.NoFragment = chkNoFragment.Checked
            My.Settings.TestInterval = txtPingInterval.Text
            My.Settings.RandomVariation = cboRandomization.Text
            My.Settings.HTTPTimeout = txtHTTPTimeout.Text
            My.Settings.Timeout = txtPingTimeout.Text
            My.Settings.TTL = txtPingTTL.Text


            My.Settings.InputFile = txtInputFile.Text
            My.Settings.RefreshInterval = txtRInterval.Text
            My.Settings.LineWidth = cboLineWidth.Text
            My.Settings.BackColor = picBcolor.BackColor
            My.Settings.LLabelsColor = picLColor.BackColor
            My.Settings.ULabelsColor = picUColor.BackColor
            My.Settings.GraphBColor = picGBColor.BackColor
            My.Settings.LabelsFontSize = cboLFontSize.Text
            My.Settings.ErrorColor = picErColor.BackColor
            My.Settings.ErrorText = txtError.Text
            My.Settings.TimeoutColor = picTmColor.BackColor
            My.Settings.TimeoutText = txtTimeout.Text
            My.Settings.LLFont = cboFonts.Text
            My.Settings.Line1Col = picLine1.BackColor
            My.Settings.Line2Col = picLine2.BackColor
            My.Settings.Line3Col = picLine3.BackColor
            My.Settings.Line4Col = picLine4.BackColor
            My.Settings.Line5Col = picLine5.BackColor

            ' Assumes the grid has at least 20 rows, which frmSetup_Load guarantees when it starts
            ' empty. With fewer rows, Rows(i) throws and nothing after this point is saved.
            My.Settings.Label1 = DataGridView1.Rows(0).Cells(2).Value
            My.Settings.Label2 = DataGridView1.Rows(1).Cells(2).Value
            My.Settings.Label3 = DataGridView1.Rows(2).Cells(2).Value
            My.Settings.Label4 = DataGridView1.Rows(3).Cells(2).Value
            My.Settings.Label5 = DataGridView1.Rows(4).Cells(2).Value
            My.Settings.Label6 = DataGridView1.Rows(5).Cells(2).Value
            My.Settings.Label7 = DataGridView1.Rows(6).Cells(2).Value
            My.Settings.Label8 = DataGridView1.Rows(7).Cells(2).Value
            My.Settings.Label9 = DataGridView1.Rows(8).Cells(2).Value
            My.Settings.Label10 = DataGridView1.Rows(9).Cells(2).Value
            My.Settings.Label11 = DataGridView1.Rows(10).Cells(2).Value
            My.Settings.Label12 = DataGridView1.Rows(11).Cells(2).Value
            My.Settings.Label13 = DataGridView1.Rows(12).Cells(2).Value
            My.Settings.Label14 = DataGridView1.Rows(13).Cells(2).Value
            My.Settings.Label15 = DataGridView1.Rows(14).Cells(2).Value
            My.Settings.Label16 = DataGridView1.Rows(15).Cells(2).Value
            My.Settings.Label17 = DataGridView1.Rows(16).Cells(2).Value
            My.Settings.Label18 = DataGridView1.Rows(17).Cells(2).Value
            My.Settings.Label19 = DataGridView1.Rows(18).Cells(2).Value
            My.Settings.Label20 = DataGridView1.Rows(19).Cells(2).Value

            ' Column 1 holds the server, so row 0 becomes Server1 and row 19 becomes Server20.
            My.Settings.Server1 = DataGridView1.Rows(0).Cells(1).Value
            My.Settings.Server2 = DataGridView1.Rows(1).Cells(1).Value
            My.Settings.Server3 = DataGridView1.Rows(2).Cells(1).Value
            My.Settings.Server4 = DataGridView1.Rows(3).Cells(1).Value
            My.Settings.Server5 = DataGridView1.Rows(4).Cells(1).Value
            My.Settings.Server6 = DataGridView1.Rows(5).Cells(1).Value
            My.Settings.Server7 = DataGridView1.Rows(6).Cells(1).Value
            My.Settings.Server8 = DataGridView1.Rows(7).Cells(1).Value
            My.Settings.Server9 = DataGridView1.Rows(8).Cells(1).Value
            My.Settings.Server10 = DataGridView1.Rows(9).Cells(1).Value
            My.Settings.Server11 = DataGridView1.Rows(10).Cells(1).Value
            My.Settings.Server12 = DataGridView1.Rows(11).Cells(1).Value
            My.Settings.Server13 = DataGridView1.Rows(12).Cells(1).Value
            My.Settings.Server14 = DataGridView1.Rows(13).Cells(1).Value
            My.Settings.Server15 = DataGridView1.Rows(14).Cells(1).Value
            My.Settings.Server16 = DataGridView1.Rows(15).Cells(1).Value
            My.Settings.Server17 = DataGridView1.Rows(16).Cells(1).Value
            My.Settings.Server18 = DataGridView1.Rows(17).Cells(1).Value
            My.Settings.Server19 = DataGridView1.Rows(18).Cells(1).Value
            My.Settings.Server20 = DataGridView1.Rows(19).Cells(1).Value


            ' Column 3 holds the type, which the load step defaults to "ICMP" for new rows.
            My.Settings.Server1Type = DataGridView1.Rows(0).Cells(3).Value
            My.Settings.Server2Type = DataGridView1.Rows(1).Cells(3).Value
            My.Settings.Server3Type = DataGridView1.Rows(2).Cells(3).Value
            My.Settings.Server4Type = DataGridView1.Rows(3).Cells(3).Value
            My.Settings.Server5Type = DataGridView1.Rows(4).Cells(3).Value
            My.Settings.Server6Type = DataGridView1.Rows(5).Cells(3).Value
            My.Settings.Server7Type = DataGridView1.Rows(6).Cells(3).Value
            My.Settings.Server8Type = DataGridView1.Rows(7).Cells(3).Value
            My.Settings.Server9Type = DataGridView1.Rows(8).Cells(3).Value
            My.Settings.Server10Type = DataGridView1.Rows(9).Cells(3).Value
            My.Settings.Server11Type = DataGridView1.Rows(10).Cells(3).Value
            My.Settings.Server12Type = DataGridView1.Rows(11).Cells(3).Value
            My.Settings.Server13Type = DataGridView1.Rows(12).Cells(3).Value
            My.Settings.Server14Type = DataGridView1.Rows(13).Cells(3).Value
            My.Settings.Server15Type = DataGridView1.Rows(14).Cells(3).Value
            My.Settings.Server16Type = DataGridView1.Rows(15).Cells(3).Value
            My.Settings.Server17Type = DataGridView1.Rows(16).Cells(3).Value
            My.Settings.Server18Type = DataGridView1.Rows(17).Cells(3).Value
            My.Settings.Server19Type = DataGridView1.Rows(18).Cells(3).Value
            My.Settings.Server20Type = DataGridView1.Rows(19).Cells(3).Value

            ' Column 4 holds a checkbox value that load step seeds as False.
            My.Settings.LogS1 = DataGridView1.Rows(0).Cells(4).Value
            My.Settings.LogS2 = DataGridView1.Rows(1).Cells(4).Value
            My.Settings.LogS3 = DataGridView1.Rows(2).Cells(4).Value
            My.Settings.LogS4 = DataGridView1.Rows(3).Cells(4).Value
            My.Settings.LogS5 = DataGridView1.Rows(4).Cells(4).Value
            My.Settings.LogS6 = DataGridView1.Rows(5).Cells(4).Value
            My.Settings.LogS7 = DataGridView1.Rows(6).Cells(4).Value
            My.Settings.LogS8 = DataGridView1.Rows(7).Cells(4).Value
            My.Settings.LogS9 = DataGridView1.Rows(8).Cells(4).Value
            My.Settings.LogS10 = DataGridView1.Rows(9).Cells(4).Value
            My.Settings.LogS11 = DataGridView1.Rows(10).Cells(4).Value
            My.Settings.LogS12 = DataGridView1.Rows(11).Cells(4).Value
            My.Settings.LogS13 = DataGridView1.Rows(12).Cells(4).Value
            My.Settings.LogS14 = DataGridView1.Rows(13).Cells(4).Value
            My.Settings.LogS15 = DataGridView1.Rows(14).Cells(4).Value
            My.Settings.LogS16 = DataGridView1.Rows(15).Cells(4).Value
            My.Settings.LogS17 = DataGridView1.Rows(16).Cells(4).Value
            My.Settings.LogS18 = DataGridView1.Rows(17).Cells(4).Value
            My.Settings.LogS19 = DataGridView1.Rows(18).Cells(4).Value
            My.Settings.LogS20 = DataGridView1.Rows(19).Cells(4).Value

            ' Column 5 is also seeded as False on new rows.
            My.Settings.RndS1 = DataGridView1.Rows(0).Cells(5).Value
            My.Settings.RndS2 = DataGridView1.Rows(1).Cells(5).Value
            My.Settings.RndS3 = DataGridView1.Rows(2).Cells(5).Value
            My.Settings.RndS4 = DataGridView1.Rows(3).Cells(5).Value
            My.Settings.RndS5 = DataGridView1.Rows(4).Cells(5).Value
            My.Settings.RndS6 = DataGridView1.Rows(5).Cells(5).Value
            My.Settings.RndS7 = DataGridView1.Rows(6).Cells(5).Value
            My.Settings.RndS8 = DataGridView1.Rows(7).Cells(5).Value
            My.Settings.RndS9 = DataGridView1.Rows(8).Cells(5).Value
            My.Settings.RndS10 = DataGridView1.Rows(9).Cells(5).Value
            My.Settings.RndS11 = DataGridView1.Rows(10).Cells(5).Value
            My.Settings.RndS12 = DataGridView1.Rows(11).Cells(5).Value
            My.Settings.RndS13 = DataGridView1.Rows(12).Cells(5).Value
            My.Settings.RndS14 = DataGridView1.Rows(13).Cells(5).Value
            My.Settings.RndS15 = DataGridView1.Rows(14).Cells(5).Value
            My.Settings.RndS16 = DataGridView1.Rows(15).Cells(5).Value
            My.Settings.RndS17 = DataGridView1.Rows(16).Cells(5).Value
            My.Settings.RndS18 = DataGridView1.Rows(17).Cells(5).Value
            My.Settings.RndS19 = DataGridView1.Rows(18).Cells(5).Value
            My.Settings.RndS20 = DataGridView1.Rows(19).Cells(5).Value

            My.Settings.LogFailedTimes = txtLogFailedTimes.Text
            My.Settings.StartMax = chkStartMax.Checked
            My.Settings.LogSpikes = chkLogSpikes.Checked
            My.Settings.AgentFile = txtAgentFile.Text
            My.Settings.AgentInterval = txtAReloadInterval.Text

            My.Settings.OldPing = chkOldPing.Checked
            My.Settings.SaveLog = chkSaveLog.Checked
            My.Settings.LogFile = txtLogFile.Text
            ' Persists the in-memory values. Only settings assigned above are saved, because an
            ' earlier exception would have skipped this call.
            My.Settings.Save()


            ' frmMain reloads only after every value has been written, so it never sees a mix of
            ' old and new settings.
            frmMain.LoadSettings()
            frmMain.LoadAgentData()

            ' Setting DialogResult before Close lets a caller using ShowDialog see OK.
            Me.DialogResult = DialogResult.OK
            Me.Close()
            ' Processes the close before the worker threads are started again.
            My.Application.DoEvents()

            frmMain.RunThreads()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Leaves My.Settings and frmMain's threads untouched. Edits made in the dialog are discarded.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the font list, ensures the grid has its 20 rows, then calls LoadSettings. That call
    ''' comes last, so the font combo items and grid rows already exist when it runs.
    ''' </summary>
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intRow As Integer
        ' Each installed font family name is added in the order the collection returns them.
        ' cboFonts.Text, saved as LLFont, is chosen from these names.
        Dim installedFonts As InstalledFontCollection = New InstalledFontCollection
        For Each family As FontFamily In installedFonts.Families
            cboFonts.Items.Add(family.Name)
        Next


        ' Rows are seeded only when the grid is empty. An existing grid keeps its rows and values.
        If DataGridView1.RowCount < 1 Then
            For intRow = 0 To 19
                ' With a String plus an Integer, VB converts "1" to a number and adds. The first
                ' cell therefore holds 1 + intRow, numbering the rows 1 to 20; for example, intRow
                ' 4 gives 5.
                DataGridView1.Rows.Add("1" + intRow)

                ' Defaults for a new row: empty label, "ICMP" type, and both checkbox columns
                ' False, matching what btnOK_Click reads back from columns 2 to 5.
                DataGridView1.Rows(intRow).Cells(2).Value = ""
                DataGridView1.Rows(intRow).Cells(3).Value = "ICMP"
                DataGridView1.Rows(intRow).Cells(4).Value = False
                DataGridView1.Rows(intRow).Cells(5).Value = False

            Next
        End If


        ' Runs after the rows exist, so any cell it writes in rows 0 to 19 is already present.
        LoadSettings()
    End Sub
End Class
