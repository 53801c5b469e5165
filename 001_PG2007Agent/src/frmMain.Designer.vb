<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.tmrTest = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWrite = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReload = New System.Windows.Forms.Timer(Me.components)
        Me.bgwCheck = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lstResults
        '
        Me.lstResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstResults.FormattingEnabled = True
        Me.lstResults.IntegralHeight = False
        Me.lstResults.Location = New System.Drawing.Point(12, 12)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(360, 290)
        Me.lstResults.TabIndex = 0
        '
        'btnSetup
        '
        Me.btnSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetup.Location = New System.Drawing.Point(297, 310)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(75, 23)
        Me.btnSetup.TabIndex = 1
        Me.btnSetup.Text = "Properties"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'tmrTest
        '
        Me.tmrTest.Interval = 1000
        '
        'tmrWrite
        '
        Me.tmrWrite.Interval = 5000
        '
        'tmrReload
        '
        Me.tmrReload.Interval = 60000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 345)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.lstResults)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PingGraph 2007 Agent"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstResults As System.Windows.Forms.ListBox
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents tmrTest As System.Windows.Forms.Timer
    Friend WithEvents tmrWrite As System.Windows.Forms.Timer
    Friend WithEvents tmrReload As System.Windows.Forms.Timer
    Friend WithEvents bgwCheck As System.ComponentModel.BackgroundWorker
End Class
