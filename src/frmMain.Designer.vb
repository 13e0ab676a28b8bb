<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblCap = New System.Windows.Forms.Label()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.optCDrive = New System.Windows.Forms.RadioButton()
        Me.optAppPath = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'lblCap
        '
        Me.lblCap.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblCap.ForeColor = System.Drawing.Color.White
        Me.lblCap.Location = New System.Drawing.Point(5, 7)
        Me.lblCap.Name = "lblCap"
        Me.lblCap.Size = New System.Drawing.Size(223, 23)
        Me.lblCap.TabIndex = 0
        '
        'tmrMain
        '
        Me.tmrMain.Enabled = True
        Me.tmrMain.Interval = 1000
        '
        'optCDrive
        '
        Me.optCDrive.AutoSize = True
        Me.optCDrive.Location = New System.Drawing.Point(8, 33)
        Me.optCDrive.Name = "optCDrive"
        Me.optCDrive.Size = New System.Drawing.Size(40, 17)
        Me.optCDrive.TabIndex = 1
        Me.optCDrive.Text = "C:\"
        Me.optCDrive.UseVisualStyleBackColor = True
        '
        'optAppPath
        '
        Me.optAppPath.AutoSize = True
        Me.optAppPath.Checked = True
        Me.optAppPath.Location = New System.Drawing.Point(155, 33)
        Me.optAppPath.Name = "optAppPath"
        Me.optAppPath.Size = New System.Drawing.Size(69, 17)
        Me.optAppPath.TabIndex = 2
        Me.optAppPath.TabStop = True
        Me.optAppPath.Text = "App Path"
        Me.optAppPath.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 56)
        Me.Controls.Add(Me.optAppPath)
        Me.Controls.Add(Me.optCDrive)
        Me.Controls.Add(Me.lblCap)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "ScreenShot by Jordan Vale"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCap As System.Windows.Forms.Label
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents optCDrive As System.Windows.Forms.RadioButton
    Friend WithEvents optAppPath As System.Windows.Forms.RadioButton

End Class
