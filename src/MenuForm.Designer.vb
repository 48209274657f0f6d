<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuForm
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
        Me.components = New System.ComponentModel.Container
        Me.WebPageButton = New System.Windows.Forms.Button
        Me.AboutButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.MotionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'WebPageButton
        '
        Me.WebPageButton.Location = New System.Drawing.Point(4, 4)
        Me.WebPageButton.Name = "WebPageButton"
        Me.WebPageButton.Size = New System.Drawing.Size(130, 26)
        Me.WebPageButton.TabIndex = 0
        Me.WebPageButton.Text = "Web Page Capture"
        '
        'AboutButton
        '
        Me.AboutButton.Location = New System.Drawing.Point(138, 4)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(75, 26)
        Me.AboutButton.TabIndex = 1
        Me.AboutButton.Text = "About"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(217, 4)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(75, 26)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "Exit"
        '
        'MotionTimer
        '
        Me.MotionTimer.Interval = 15
        '
        'MenuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 34)
        Me.Controls.Add(Me.WebPageButton)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "MenuForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Screen Shot"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebPageButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents MotionTimer As System.Windows.Forms.Timer
End Class
