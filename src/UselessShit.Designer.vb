<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UselessShit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UselessShit))
        Me.Minutes = New System.Windows.Forms.TextBox
        Me.TTWMU = New System.Windows.Forms.Label
        Me.StartBTN = New System.Windows.Forms.Button
        Me.Message = New System.Windows.Forms.Label
        Me.TTWMU2 = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Message_fun = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Minutes
        '
        Me.Minutes.Location = New System.Drawing.Point(90, 12)
        Me.Minutes.Name = "Minutes"
        Me.Minutes.Size = New System.Drawing.Size(69, 20)
        Me.Minutes.TabIndex = 0
        '
        'TTWMU
        '
        Me.TTWMU.AutoSize = True
        Me.TTWMU.Location = New System.Drawing.Point(5, 15)
        Me.TTWMU.Name = "TTWMU"
        Me.TTWMU.Size = New System.Drawing.Size(79, 13)
        Me.TTWMU.TabIndex = 1
        Me.TTWMU.Text = "Wake me up in"
        '
        'StartBTN
        '
        Me.StartBTN.Location = New System.Drawing.Point(8, 38)
        Me.StartBTN.Name = "StartBTN"
        Me.StartBTN.Size = New System.Drawing.Size(209, 23)
        Me.StartBTN.TabIndex = 2
        Me.StartBTN.Text = "Start"
        Me.StartBTN.UseVisualStyleBackColor = True
        '
        'Message
        '
        Me.Message.AutoSize = True
        Me.Message.Location = New System.Drawing.Point(12, 75)
        Me.Message.Name = "Message"
        Me.Message.Size = New System.Drawing.Size(0, 13)
        Me.Message.TabIndex = 3
        '
        'TTWMU2
        '
        Me.TTWMU2.AutoSize = True
        Me.TTWMU2.Location = New System.Drawing.Point(165, 15)
        Me.TTWMU2.Name = "TTWMU2"
        Me.TTWMU2.Size = New System.Drawing.Size(52, 13)
        Me.TTWMU2.TabIndex = 4
        Me.TTWMU2.Text = "minutes..."
        '
        'Timer
        '
        '
        'Message_fun
        '
        '
        'UselessShit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(235, 64)
        Me.Controls.Add(Me.TTWMU2)
        Me.Controls.Add(Me.Message)
        Me.Controls.Add(Me.StartBTN)
        Me.Controls.Add(Me.TTWMU)
        Me.Controls.Add(Me.Minutes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "UselessShit"
        Me.Text = "Useless alarmclock"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Minutes As System.Windows.Forms.TextBox
    Friend WithEvents TTWMU As System.Windows.Forms.Label
    Friend WithEvents StartBTN As System.Windows.Forms.Button
    Friend WithEvents Message As System.Windows.Forms.Label
    Friend WithEvents TTWMU2 As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Message_fun As System.Windows.Forms.Timer

End Class
