<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportWorkCodes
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextFile = New System.Windows.Forms.TextBox()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.LabelFormat = New System.Windows.Forms.Label()
        Me.ButtonImport = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File:"
        '
        'TextFile
        '
        Me.TextFile.Location = New System.Drawing.Point(44, 14)
        Me.TextFile.Name = "TextFile"
        Me.TextFile.Size = New System.Drawing.Size(313, 20)
        Me.TextFile.TabIndex = 1
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(363, 12)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(90, 23)
        Me.ButtonBrowse.TabIndex = 2
        Me.ButtonBrowse.Text = "&Browse..."
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'LabelFormat
        '
        Me.LabelFormat.Location = New System.Drawing.Point(12, 45)
        Me.LabelFormat.Name = "LabelFormat"
        Me.LabelFormat.Size = New System.Drawing.Size(441, 30)
        Me.LabelFormat.TabIndex = 3
        Me.LabelFormat.Text = "One work code a line, separated by commas: code, status, description, lunch, hours"
        '
        'ButtonImport
        '
        Me.ButtonImport.Location = New System.Drawing.Point(267, 82)
        Me.ButtonImport.Name = "ButtonImport"
        Me.ButtonImport.Size = New System.Drawing.Size(90, 23)
        Me.ButtonImport.TabIndex = 4
        Me.ButtonImport.Text = "&Import"
        Me.ButtonImport.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(363, 82)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'OpenFile
        '
        Me.OpenFile.Filter = "Text files (*.txt;*.csv)|*.txt;*.csv|All files (*.*)|*.*"
        Me.OpenFile.Title = "Import Work Codes"
        '
        'ImportWorkCodes
        '
        Me.AcceptButton = Me.ButtonImport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(465, 117)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonImport)
        Me.Controls.Add(Me.LabelFormat)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.TextFile)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportWorkCodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Work Codes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TextFile As TextBox
    Friend WithEvents ButtonBrowse As Button
    Friend WithEvents LabelFormat As Label
    Friend WithEvents ButtonImport As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents OpenFile As OpenFileDialog
End Class
