<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.lbl_hour = New System.Windows.Forms.Label()
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.btn_settings = New System.Windows.Forms.Button()
        Me.TopMostTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_hour
        '
        Me.lbl_hour.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_hour.AutoSize = True
        Me.lbl_hour.BackColor = System.Drawing.Color.Transparent
        Me.lbl_hour.Font = New System.Drawing.Font("Segoe UI Light", 80.0!)
        Me.lbl_hour.ForeColor = System.Drawing.Color.White
        Me.lbl_hour.Location = New System.Drawing.Point(90, 520)
        Me.lbl_hour.Name = "lbl_hour"
        Me.lbl_hour.Size = New System.Drawing.Size(276, 142)
        Me.lbl_hour.TabIndex = 0
        Me.lbl_hour.Text = "11:38"
        '
        'lbl_date
        '
        Me.lbl_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_date.AutoSize = True
        Me.lbl_date.BackColor = System.Drawing.Color.Transparent
        Me.lbl_date.Font = New System.Drawing.Font("Segoe UI Light", 30.0!)
        Me.lbl_date.ForeColor = System.Drawing.Color.White
        Me.lbl_date.Location = New System.Drawing.Point(106, 662)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(160, 54)
        Me.lbl_date.TabIndex = 1
        Me.lbl_date.Text = "Montag"
        '
        'btn_settings
        '
        Me.btn_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_settings.FlatAppearance.BorderSize = 0
        Me.btn_settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_settings.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_settings.Location = New System.Drawing.Point(1250, 700)
        Me.btn_settings.Name = "btn_settings"
        Me.btn_settings.Size = New System.Drawing.Size(86, 32)
        Me.btn_settings.TabIndex = 2
        Me.btn_settings.Text = "Settings"
        Me.btn_settings.UseVisualStyleBackColor = False
        '
        'TopMostTimer
        '
        Me.TopMostTimer.Enabled = True
        Me.TopMostTimer.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.btn_settings)
        Me.Controls.Add(Me.lbl_date)
        Me.Controls.Add(Me.lbl_hour)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lock screen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_hour As System.Windows.Forms.Label
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents btn_settings As System.Windows.Forms.Button
    Friend WithEvents TopMostTimer As System.Windows.Forms.Timer

End Class
