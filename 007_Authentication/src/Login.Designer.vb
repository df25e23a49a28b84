<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.ComboEmail = New System.Windows.Forms.ComboBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextPassword = New System.Windows.Forms.TextBox()
        Me.LabelDatabase = New System.Windows.Forms.Label()
        Me.TextDatabase = New System.Windows.Forms.TextBox()
        Me.LabelServer = New System.Windows.Forms.Label()
        Me.TextServer = New System.Windows.Forms.TextBox()
        Me.LabelSystemI = New System.Windows.Forms.Label()
        Me.TextSystemI = New System.Windows.Forms.TextBox()
        Me.LabelLibrary = New System.Windows.Forms.Label()
        Me.TextLibrary = New System.Windows.Forms.TextBox()
        Me.LinkSupport = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(139, 196)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Location = New System.Drawing.Point(12, 18)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(95, 13)
        Me.LabelEmail.TabIndex = 0
        Me.LabelEmail.Text = "Email:"
        '
        'ComboEmail
        '
        Me.ComboEmail.Location = New System.Drawing.Point(115, 15)
        Me.ComboEmail.Name = "ComboEmail"
        Me.ComboEmail.Size = New System.Drawing.Size(170, 20)
        Me.ComboEmail.TabIndex = 1
        Me.ComboEmail.FormattingEnabled = True
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(12, 44)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(95, 13)
        Me.LabelPassword.TabIndex = 2
        Me.LabelPassword.Text = "Password:"
        '
        'TextPassword
        '
        Me.TextPassword.Location = New System.Drawing.Point(115, 41)
        Me.TextPassword.Name = "TextPassword"
        Me.TextPassword.Size = New System.Drawing.Size(170, 20)
        Me.TextPassword.TabIndex = 3
        Me.TextPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'LabelDatabase
        '
        Me.LabelDatabase.AutoSize = True
        Me.LabelDatabase.Location = New System.Drawing.Point(12, 70)
        Me.LabelDatabase.Name = "LabelDatabase"
        Me.LabelDatabase.Size = New System.Drawing.Size(95, 13)
        Me.LabelDatabase.TabIndex = 4
        Me.LabelDatabase.Text = "Company database:"
        '
        'TextDatabase
        '
        Me.TextDatabase.Location = New System.Drawing.Point(115, 67)
        Me.TextDatabase.Name = "TextDatabase"
        Me.TextDatabase.Size = New System.Drawing.Size(170, 20)
        Me.TextDatabase.TabIndex = 5
        '
        'LabelServer
        '
        Me.LabelServer.AutoSize = True
        Me.LabelServer.Location = New System.Drawing.Point(12, 96)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.Size = New System.Drawing.Size(95, 13)
        Me.LabelServer.TabIndex = 6
        Me.LabelServer.Text = "Server:"
        '
        'TextServer
        '
        Me.TextServer.Location = New System.Drawing.Point(115, 93)
        Me.TextServer.Name = "TextServer"
        Me.TextServer.Size = New System.Drawing.Size(170, 20)
        Me.TextServer.TabIndex = 7
        '
        'LabelSystemI
        '
        Me.LabelSystemI.AutoSize = True
        Me.LabelSystemI.Location = New System.Drawing.Point(12, 122)
        Me.LabelSystemI.Name = "LabelSystemI"
        Me.LabelSystemI.Size = New System.Drawing.Size(95, 13)
        Me.LabelSystemI.TabIndex = 8
        Me.LabelSystemI.Text = "IBM i system:"
        '
        'TextSystemI
        '
        Me.TextSystemI.Location = New System.Drawing.Point(115, 119)
        Me.TextSystemI.Name = "TextSystemI"
        Me.TextSystemI.Size = New System.Drawing.Size(170, 20)
        Me.TextSystemI.TabIndex = 9
        '
        'LabelLibrary
        '
        Me.LabelLibrary.AutoSize = True
        Me.LabelLibrary.Location = New System.Drawing.Point(12, 148)
        Me.LabelLibrary.Name = "LabelLibrary"
        Me.LabelLibrary.Size = New System.Drawing.Size(95, 13)
        Me.LabelLibrary.TabIndex = 10
        Me.LabelLibrary.Text = "Data library:"
        '
        'TextLibrary
        '
        Me.TextLibrary.Location = New System.Drawing.Point(115, 145)
        Me.TextLibrary.Name = "TextLibrary"
        Me.TextLibrary.Size = New System.Drawing.Size(170, 20)
        Me.TextLibrary.TabIndex = 11
        '
        'LinkSupport
        '
        Me.LinkSupport.AutoSize = True
        Me.LinkSupport.Location = New System.Drawing.Point(12, 176)
        Me.LinkSupport.Name = "LinkSupport"
        Me.LinkSupport.Size = New System.Drawing.Size(74, 13)
        Me.LinkSupport.TabIndex = 12
        Me.LinkSupport.TabStop = True
        Me.LinkSupport.Text = "Support mode"
        Me.LinkSupport.Visible = False
        '
        'Login
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(297, 237)
        Me.Controls.Add(Me.LabelEmail)
        Me.Controls.Add(Me.ComboEmail)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.TextPassword)
        Me.Controls.Add(Me.LabelDatabase)
        Me.Controls.Add(Me.TextDatabase)
        Me.Controls.Add(Me.LabelServer)
        Me.Controls.Add(Me.TextServer)
        Me.Controls.Add(Me.LabelSystemI)
        Me.Controls.Add(Me.TextSystemI)
        Me.Controls.Add(Me.LabelLibrary)
        Me.Controls.Add(Me.TextLibrary)
        Me.Controls.Add(Me.LinkSupport)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log In"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents LabelEmail As Label
    Friend WithEvents ComboEmail As ComboBox
    Friend WithEvents LabelPassword As Label
    Friend WithEvents TextPassword As TextBox
    Friend WithEvents LabelDatabase As Label
    Friend WithEvents TextDatabase As TextBox
    Friend WithEvents LabelServer As Label
    Friend WithEvents TextServer As TextBox
    Friend WithEvents LabelSystemI As Label
    Friend WithEvents TextSystemI As TextBox
    Friend WithEvents LabelLibrary As Label
    Friend WithEvents TextLibrary As TextBox
    Friend WithEvents LinkSupport As LinkLabel
End Class
