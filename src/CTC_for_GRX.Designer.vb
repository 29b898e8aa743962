<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTC_for_GRX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTC_for_GRX))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckforUpdates = New System.Windows.Forms.Button()
        Me.GetSupport = New System.Windows.Forms.Button()
        Me.UserGuide = New System.Windows.Forms.Button()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.LaunchApp = New System.Windows.Forms.Button()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(324, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "No customizable settings available"
        '
        'CheckforUpdates
        '
        Me.CheckforUpdates.Location = New System.Drawing.Point(12, 161)
        Me.CheckforUpdates.Name = "CheckforUpdates"
        Me.CheckforUpdates.Size = New System.Drawing.Size(145, 33)
        Me.CheckforUpdates.TabIndex = 17
        Me.CheckforUpdates.Text = "Check for Updates"
        Me.CheckforUpdates.UseVisualStyleBackColor = True
        '
        'GetSupport
        '
        Me.GetSupport.Location = New System.Drawing.Point(12, 239)
        Me.GetSupport.Name = "GetSupport"
        Me.GetSupport.Size = New System.Drawing.Size(145, 33)
        Me.GetSupport.TabIndex = 16
        Me.GetSupport.Text = "Get Support"
        Me.GetSupport.UseVisualStyleBackColor = True
        '
        'UserGuide
        '
        Me.UserGuide.Location = New System.Drawing.Point(13, 200)
        Me.UserGuide.Name = "UserGuide"
        Me.UserGuide.Size = New System.Drawing.Size(145, 33)
        Me.UserGuide.TabIndex = 15
        Me.UserGuide.Text = "User Guide"
        Me.UserGuide.UseVisualStyleBackColor = True
        '
        'LaunchApp
        '
        Me.LaunchApp.Location = New System.Drawing.Point(12, 278)
        Me.LaunchApp.Name = "LaunchApp"
        Me.LaunchApp.Size = New System.Drawing.Size(145, 33)
        Me.LaunchApp.TabIndex = 19
        Me.LaunchApp.Text = "Launch App"
        Me.LaunchApp.UseVisualStyleBackColor = True
        '
        'pic2
        '
        Me.pic2.Image = CType(resources.GetObject("pic2.Image"), System.Drawing.Image)
        Me.pic2.ImageLocation = ""
        Me.pic2.Location = New System.Drawing.Point(11, 11)
        Me.pic2.Margin = New System.Windows.Forms.Padding(2)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(145, 145)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic2.TabIndex = 13
        Me.pic2.TabStop = False
        '
        'CTC_for_GRX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 376)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckforUpdates)
        Me.Controls.Add(Me.GetSupport)
        Me.Controls.Add(Me.UserGuide)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.LaunchApp)
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "CTC_for_GRX"
        Me.Text = "CTC for GRX - v1.0"
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckforUpdates As System.Windows.Forms.Button
    Friend WithEvents GetSupport As System.Windows.Forms.Button
    Friend WithEvents UserGuide As System.Windows.Forms.Button
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents LaunchApp As System.Windows.Forms.Button
End Class
