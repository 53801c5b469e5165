' Lets the user browse for the failures log file, starting in the program's own folder, and puts
' the chosen path into the log-file text box, shortened to a bare file name when the file sits
' beside the executable.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO
Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

#Region "Setup Form Events"
    Private Sub btnLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogFile.Click
        Dim openfile As New OpenFileDialog
        Dim res As DialogResult

        openfile.FileName = txtLogFile.Text
        openfile.Title = "Locate Failures Log File"
        openfile.InitialDirectory = IO.Path.GetDirectoryName(Application.ExecutablePath)
        openfile.Filter = "Log files (*.log)|*.log|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Puts the process's current directory back after the dialog closes, so browsing elsewhere
        ' does not shift later relative paths.
        openfile.RestoreDirectory = True

        res = openfile.ShowDialog()

        If res = Windows.Forms.DialogResult.OK Then
            ' The folders are compared as exact strings. For example, with the program in C:\App,
            ' picking C:\App\fail.log stores "fail.log", while picking C:\Logs\fail.log keeps the
            ' full path.
            If Path.GetDirectoryName(openfile.FileName) = Path.GetDirectoryName(Application.ExecutablePath) Then
                txtLogFile.Text = Path.GetFileName(openfile.FileName)
            Else
                txtLogFile.Text = openfile.FileName
            End If
        End If

        openfile = Nothing
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
#End Region

End Class
