Imports LineControls.Microsoft.Samples
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusMessage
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
        Me.LabelSetStatus = New System.Windows.Forms.Label()
        Me.TextStatus = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.StraightLine1 = New LineControls.Microsoft.Samples.StraightLine()
        Me.SuspendLayout()
        '
        'LabelSetStatus
        '
        Me.LabelSetStatus.AutoSize = True
        Me.LabelSetStatus.Location = New System.Drawing.Point(12, 12)
        Me.LabelSetStatus.Name = "LabelSetStatus"
        Me.LabelSetStatus.Size = New System.Drawing.Size(122, 13)
        Me.LabelSetStatus.TabIndex = 0
        Me.LabelSetStatus.Text = "Set your status message"
        '
        'TextStatus
        '
        Me.TextStatus.Location = New System.Drawing.Point(12, 28)
        Me.TextStatus.Name = "TextStatus"
        Me.TextStatus.Size = New System.Drawing.Size(198, 20)
        Me.TextStatus.TabIndex = 1
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(12, 70)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(120, 70)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(90, 23)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'StraightLine1
        '
        Me.StraightLine1.AntiAlias = True
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine1.LineType = LineControls.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Location = New System.Drawing.Point(12, 54)
        Me.StraightLine1.Name = "StraightLine1"
        Me.StraightLine1.Size = New System.Drawing.Size(198, 10)
        Me.StraightLine1.TabIndex = 4
        Me.StraightLine1.Text = "StraightLine1"
        Me.StraightLine1.Thickness = 1
        '
        'StatusMessage
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(222, 105)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextStatus)
        Me.Controls.Add(Me.LabelSetStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StatusMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Status Message"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSetStatus As System.Windows.Forms.Label
    Friend WithEvents TextStatus As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents StraightLine1 As LineControls.Microsoft.Samples.StraightLine
End Class
