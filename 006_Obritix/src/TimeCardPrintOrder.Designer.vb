<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TimeCardPrintOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RadioEmployeeID = New System.Windows.Forms.RadioButton()
        Me.RadioAlpha = New System.Windows.Forms.RadioButton()
        Me.RadioWorkCode = New System.Windows.Forms.RadioButton()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RadioEmployeeID
        '
        Me.RadioEmployeeID.AutoSize = True
        Me.RadioEmployeeID.Checked = True
        Me.RadioEmployeeID.Location = New System.Drawing.Point(12, 12)
        Me.RadioEmployeeID.Name = "RadioEmployeeID"
        Me.RadioEmployeeID.Size = New System.Drawing.Size(84, 17)
        Me.RadioEmployeeID.TabIndex = 0
        Me.RadioEmployeeID.TabStop = True
        Me.RadioEmployeeID.Text = "Employee ID"
        Me.RadioEmployeeID.UseVisualStyleBackColor = True
        '
        'RadioAlpha
        '
        Me.RadioAlpha.AutoSize = True
        Me.RadioAlpha.Location = New System.Drawing.Point(12, 35)
        Me.RadioAlpha.Name = "RadioAlpha"
        Me.RadioAlpha.Size = New System.Drawing.Size(75, 17)
        Me.RadioAlpha.TabIndex = 1
        Me.RadioAlpha.Text = "Last Name"
        Me.RadioAlpha.UseVisualStyleBackColor = True
        '
        'RadioWorkCode
        '
        Me.RadioWorkCode.AutoSize = True
        Me.RadioWorkCode.Location = New System.Drawing.Point(12, 58)
        Me.RadioWorkCode.Name = "RadioWorkCode"
        Me.RadioWorkCode.Size = New System.Drawing.Size(76, 17)
        Me.RadioWorkCode.TabIndex = 2
        Me.RadioWorkCode.Text = "Work Code"
        Me.RadioWorkCode.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(44, 88)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(125, 88)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'TimeCardPrintOrder
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(212, 123)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.RadioWorkCode)
        Me.Controls.Add(Me.RadioAlpha)
        Me.Controls.Add(Me.RadioEmployeeID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimeCardPrintOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Order"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioEmployeeID As RadioButton
    Friend WithEvents RadioAlpha As RadioButton
    Friend WithEvents RadioWorkCode As RadioButton
    Friend WithEvents ButtonOK As Button
    Friend WithEvents ButtonCancel As Button
End Class
