<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientLoader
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
        Me.LabelPeriod = New System.Windows.Forms.Label()
        Me.GridTime = New System.Windows.Forms.DataGridView()
        Me.ButtonTimeOff = New System.Windows.Forms.Button()
        Me.ButtonLunch = New System.Windows.Forms.Button()
        Me.ButtonStatus = New System.Windows.Forms.Button()
        Me.ButtonISeries = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        CType(Me.GridTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelPeriod
        '
        Me.LabelPeriod.AutoSize = True
        Me.LabelPeriod.Location = New System.Drawing.Point(12, 12)
        Me.LabelPeriod.Name = "LabelPeriod"
        Me.LabelPeriod.Size = New System.Drawing.Size(0, 13)
        Me.LabelPeriod.TabIndex = 0
        '
        'GridTime
        '
        Me.GridTime.AllowUserToAddRows = False
        Me.GridTime.AllowUserToDeleteRows = False
        Me.GridTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridTime.Location = New System.Drawing.Point(12, 36)
        Me.GridTime.Name = "GridTime"
        Me.GridTime.ReadOnly = True
        Me.GridTime.Size = New System.Drawing.Size(616, 310)
        Me.GridTime.TabIndex = 1
        '
        'ButtonTimeOff
        '
        Me.ButtonTimeOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonTimeOff.Location = New System.Drawing.Point(12, 358)
        Me.ButtonTimeOff.Name = "ButtonTimeOff"
        Me.ButtonTimeOff.Size = New System.Drawing.Size(110, 30)
        Me.ButtonTimeOff.TabIndex = 2
        Me.ButtonTimeOff.Text = "&Time Off"
        Me.ButtonTimeOff.UseVisualStyleBackColor = True
        '
        'ButtonLunch
        '
        Me.ButtonLunch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonLunch.Location = New System.Drawing.Point(128, 358)
        Me.ButtonLunch.Name = "ButtonLunch"
        Me.ButtonLunch.Size = New System.Drawing.Size(110, 30)
        Me.ButtonLunch.TabIndex = 3
        Me.ButtonLunch.Text = "&Lunch"
        Me.ButtonLunch.UseVisualStyleBackColor = True
        '
        'ButtonStatus
        '
        Me.ButtonStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonStatus.Location = New System.Drawing.Point(244, 358)
        Me.ButtonStatus.Name = "ButtonStatus"
        Me.ButtonStatus.Size = New System.Drawing.Size(110, 30)
        Me.ButtonStatus.TabIndex = 4
        Me.ButtonStatus.Text = "&Status"
        Me.ButtonStatus.UseVisualStyleBackColor = True
        '
        'ButtonISeries
        '
        Me.ButtonISeries.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonISeries.Location = New System.Drawing.Point(360, 358)
        Me.ButtonISeries.Name = "ButtonISeries"
        Me.ButtonISeries.Size = New System.Drawing.Size(130, 30)
        Me.ButtonISeries.TabIndex = 5
        Me.ButtonISeries.Text = "&iSeries Connection"
        Me.ButtonISeries.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Location = New System.Drawing.Point(518, 358)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(110, 30)
        Me.ButtonPrint.TabIndex = 6
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'ClientLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonISeries)
        Me.Controls.Add(Me.ButtonStatus)
        Me.Controls.Add(Me.ButtonLunch)
        Me.Controls.Add(Me.ButtonTimeOff)
        Me.Controls.Add(Me.GridTime)
        Me.Controls.Add(Me.LabelPeriod)
        Me.Name = "ClientLoader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ClientLoader"
        CType(Me.GridTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPeriod As System.Windows.Forms.Label
    Friend WithEvents GridTime As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonTimeOff As System.Windows.Forms.Button
    Friend WithEvents ButtonLunch As System.Windows.Forms.Button
    Friend WithEvents ButtonStatus As System.Windows.Forms.Button
    Friend WithEvents ButtonISeries As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button

End Class
