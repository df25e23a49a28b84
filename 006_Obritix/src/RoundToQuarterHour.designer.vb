<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoundToQuarterHour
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
        Me.TextDateTime = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextDateTime
        '
        Me.TextDateTime.Location = New System.Drawing.Point(12, 12)
        Me.TextDateTime.Name = "TextDateTime"
        Me.TextDateTime.Size = New System.Drawing.Size(221, 20)
        Me.TextDateTime.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(158, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Round..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RoundToQuarterHour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(245, 73)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextDateTime)
        Me.Name = "RoundToQuarterHour"
        Me.Text = "RoundToQuarterHour"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextDateTime As TextBox
    Friend WithEvents Button1 As Button
End Class
