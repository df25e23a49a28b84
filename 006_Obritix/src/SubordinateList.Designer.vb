<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubordinateList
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
        Me.ButtonGenList = New System.Windows.Forms.Button()
        Me.CheckWorkcode = New System.Windows.Forms.CheckBox()
        Me.CheckListWorkCode = New System.Windows.Forms.CheckBox()
        Me.CheckActiveOnly = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'ButtonGenList
        '
        Me.ButtonGenList.Location = New System.Drawing.Point(62, 114)
        Me.ButtonGenList.Name = "ButtonGenList"
        Me.ButtonGenList.Size = New System.Drawing.Size(98, 23)
        Me.ButtonGenList.TabIndex = 0
        Me.ButtonGenList.Text = "Generate List"
        Me.ButtonGenList.UseVisualStyleBackColor = True
        '
        'CheckWorkcode
        '
        Me.CheckWorkcode.AutoSize = True
        Me.CheckWorkcode.Location = New System.Drawing.Point(62, 36)
        Me.CheckWorkcode.Name = "CheckWorkcode"
        Me.CheckWorkcode.Size = New System.Drawing.Size(113, 17)
        Me.CheckWorkcode.TabIndex = 1
        Me.CheckWorkcode.Text = "Sort By Workcode"
        Me.CheckWorkcode.UseVisualStyleBackColor = True
        '
        'CheckListWorkCode
        '
        Me.CheckListWorkCode.AutoSize = True
        Me.CheckListWorkCode.Location = New System.Drawing.Point(62, 59)
        Me.CheckListWorkCode.Name = "CheckListWorkCode"
        Me.CheckListWorkCode.Size = New System.Drawing.Size(95, 17)
        Me.CheckListWorkCode.TabIndex = 2
        Me.CheckListWorkCode.Text = "List Workcode"
        Me.CheckListWorkCode.UseVisualStyleBackColor = True
        '
        'CheckActiveOnly
        '
        Me.CheckActiveOnly.AutoSize = True
        Me.CheckActiveOnly.Location = New System.Drawing.Point(62, 82)
        Me.CheckActiveOnly.Name = "CheckActiveOnly"
        Me.CheckActiveOnly.Size = New System.Drawing.Size(80, 17)
        Me.CheckActiveOnly.TabIndex = 3
        Me.CheckActiveOnly.Text = "Active Only"
        Me.CheckActiveOnly.UseVisualStyleBackColor = True
        '
        'SubordinateList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 165)
        Me.Controls.Add(Me.CheckActiveOnly)
        Me.Controls.Add(Me.CheckListWorkCode)
        Me.Controls.Add(Me.CheckWorkcode)
        Me.Controls.Add(Me.ButtonGenList)
        Me.Name = "SubordinateList"
        Me.Text = "Subordinate Listing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonGenList As System.Windows.Forms.Button
    Friend WithEvents CheckWorkcode As System.Windows.Forms.CheckBox
    Friend WithEvents CheckListWorkCode As System.Windows.Forms.CheckBox
    Friend WithEvents CheckActiveOnly As System.Windows.Forms.CheckBox
End Class
