<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KioskLoader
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
        Me.GridTime = New System.Windows.Forms.DataGridView()
        Me.ButtonNote = New System.Windows.Forms.Button()
        Me.ButtonLunch = New System.Windows.Forms.Button()
        Me.ButtonPrinter = New System.Windows.Forms.Button()
        CType(Me.GridTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridTime
        '
        Me.GridTime.AllowUserToAddRows = False
        Me.GridTime.AllowUserToDeleteRows = False
        Me.GridTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridTime.Location = New System.Drawing.Point(12, 12)
        Me.GridTime.MultiSelect = False
        Me.GridTime.Name = "GridTime"
        Me.GridTime.ReadOnly = True
        Me.GridTime.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTime.Size = New System.Drawing.Size(660, 300)
        Me.GridTime.TabIndex = 0
        '
        'ButtonNote
        '
        Me.ButtonNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonNote.Location = New System.Drawing.Point(12, 326)
        Me.ButtonNote.Name = "ButtonNote"
        Me.ButtonNote.Size = New System.Drawing.Size(90, 23)
        Me.ButtonNote.TabIndex = 1
        Me.ButtonNote.Text = "&Note"
        Me.ButtonNote.UseVisualStyleBackColor = True
        '
        'ButtonLunch
        '
        Me.ButtonLunch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonLunch.Location = New System.Drawing.Point(108, 326)
        Me.ButtonLunch.Name = "ButtonLunch"
        Me.ButtonLunch.Size = New System.Drawing.Size(90, 23)
        Me.ButtonLunch.TabIndex = 2
        Me.ButtonLunch.Text = "&Lunch"
        Me.ButtonLunch.UseVisualStyleBackColor = True
        '
        'ButtonPrinter
        '
        Me.ButtonPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrinter.Location = New System.Drawing.Point(582, 326)
        Me.ButtonPrinter.Name = "ButtonPrinter"
        Me.ButtonPrinter.Size = New System.Drawing.Size(90, 23)
        Me.ButtonPrinter.TabIndex = 3
        Me.ButtonPrinter.Text = "&Printer"
        Me.ButtonPrinter.UseVisualStyleBackColor = True
        '
        'KioskLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 361)
        Me.Controls.Add(Me.GridTime)
        Me.Controls.Add(Me.ButtonNote)
        Me.Controls.Add(Me.ButtonLunch)
        Me.Controls.Add(Me.ButtonPrinter)
        Me.Name = "KioskLoader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kiosk"
        CType(Me.GridTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridTime As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonNote As System.Windows.Forms.Button
    Friend WithEvents ButtonLunch As System.Windows.Forms.Button
    Friend WithEvents ButtonPrinter As System.Windows.Forms.Button
End Class
