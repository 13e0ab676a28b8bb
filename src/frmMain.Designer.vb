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
        Me.Opt1 = New System.Windows.Forms.RadioButton()
        Me.Opt2 = New System.Windows.Forms.RadioButton()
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
        'Opt1
        '
        Me.Opt1.AutoSize = True
        Me.Opt1.Location = New System.Drawing.Point(8, 33)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.Size = New System.Drawing.Size(40, 17)
        Me.Opt1.TabIndex = 1
        Me.Opt1.Text = "C:\"
        Me.Opt1.UseVisualStyleBackColor = True
        '
        'Opt2
        '
        Me.Opt2.AutoSize = True
        Me.Opt2.Checked = True
        Me.Opt2.Location = New System.Drawing.Point(155, 33)
        Me.Opt2.Name = "Opt2"
        Me.Opt2.Size = New System.Drawing.Size(69, 17)
        Me.Opt2.TabIndex = 2
        Me.Opt2.TabStop = True
        Me.Opt2.Text = "App Path"
        Me.Opt2.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 56)
        Me.Controls.Add(Me.Opt2)
        Me.Controls.Add(Me.Opt1)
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
    Friend WithEvents Opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt2 As System.Windows.Forms.RadioButton

End Class
