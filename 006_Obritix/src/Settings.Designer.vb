Imports LineControls.Microsoft.Samples

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabCompanyInfo = New System.Windows.Forms.TabPage()
        Me.StraightLine1 = New LineControls.Microsoft.Samples.StraightLine()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelPhone = New System.Windows.Forms.Label()
        Me.TextFax = New System.Windows.Forms.TextBox()
        Me.TextPhone = New System.Windows.Forms.TextBox()
        Me.TextAddress3 = New System.Windows.Forms.TextBox()
        Me.LabelURL = New System.Windows.Forms.Label()
        Me.TextURL = New System.Windows.Forms.TextBox()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextEmail = New System.Windows.Forms.TextBox()
        Me.LabelPrimaryContact = New System.Windows.Forms.Label()
        Me.TextFirstName = New System.Windows.Forms.TextBox()
        Me.TextLastName = New System.Windows.Forms.TextBox()
        Me.LabelCityStateZip = New System.Windows.Forms.Label()
        Me.LabelAddress1 = New System.Windows.Forms.Label()
        Me.TextZip = New System.Windows.Forms.TextBox()
        Me.TextState = New System.Windows.Forms.TextBox()
        Me.TextCity = New System.Windows.Forms.TextBox()
        Me.TextAddress2 = New System.Windows.Forms.TextBox()
        Me.TextAddress1 = New System.Windows.Forms.TextBox()
        Me.TextCompanyName = New System.Windows.Forms.TextBox()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.TabTimeSettings = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextTimeOffset = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextSemiStart2 = New System.Windows.Forms.TextBox()
        Me.TextSemiStart1 = New System.Windows.Forms.TextBox()
        Me.CheckClientRequestTimeoff = New System.Windows.Forms.CheckBox()
        Me.CheckNegativeSickVaca = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextMaxHours = New System.Windows.Forms.TextBox()
        Me.CheckQuarterHourRounding = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelPunchIn = New System.Windows.Forms.Label()
        Me.ComboOTType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextOTHours = New System.Windows.Forms.TextBox()
        Me.TabOtherSettings = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextMobilePassword = New System.Windows.Forms.TextBox()
        Me.CheckShowComputerName = New System.Windows.Forms.CheckBox()
        Me.CheckLockoutPR = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextSickHeading = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextVacationHeading = New System.Windows.Forms.TextBox()
        Me.CheckSuperOverride = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextHolidTOID = New System.Windows.Forms.TextBox()
        Me.CheckMgrApproval = New System.Windows.Forms.CheckBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.CheckNoAgVantagePR = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabCompanyInfo.SuspendLayout()
        Me.TabTimeSettings.SuspendLayout()
        Me.TabOtherSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabCompanyInfo)
        Me.TabControl1.Controls.Add(Me.TabTimeSettings)
        Me.TabControl1.Controls.Add(Me.TabOtherSettings)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(544, 337)
        Me.TabControl1.TabIndex = 0
        '
        'TabCompanyInfo
        '
        Me.TabCompanyInfo.Controls.Add(Me.StraightLine1)
        Me.TabCompanyInfo.Controls.Add(Me.Label1)
        Me.TabCompanyInfo.Controls.Add(Me.LabelPhone)
        Me.TabCompanyInfo.Controls.Add(Me.TextFax)
        Me.TabCompanyInfo.Controls.Add(Me.TextPhone)
        Me.TabCompanyInfo.Controls.Add(Me.TextAddress3)
        Me.TabCompanyInfo.Controls.Add(Me.LabelURL)
        Me.TabCompanyInfo.Controls.Add(Me.TextURL)
        Me.TabCompanyInfo.Controls.Add(Me.LabelEmail)
        Me.TabCompanyInfo.Controls.Add(Me.TextEmail)
        Me.TabCompanyInfo.Controls.Add(Me.LabelPrimaryContact)
        Me.TabCompanyInfo.Controls.Add(Me.TextFirstName)
        Me.TabCompanyInfo.Controls.Add(Me.TextLastName)
        Me.TabCompanyInfo.Controls.Add(Me.LabelCityStateZip)
        Me.TabCompanyInfo.Controls.Add(Me.LabelAddress1)
        Me.TabCompanyInfo.Controls.Add(Me.TextZip)
        Me.TabCompanyInfo.Controls.Add(Me.TextState)
        Me.TabCompanyInfo.Controls.Add(Me.TextCity)
        Me.TabCompanyInfo.Controls.Add(Me.TextAddress2)
        Me.TabCompanyInfo.Controls.Add(Me.TextAddress1)
        Me.TabCompanyInfo.Controls.Add(Me.TextCompanyName)
        Me.TabCompanyInfo.Controls.Add(Me.LabelCompanyName)
        Me.TabCompanyInfo.Location = New System.Drawing.Point(4, 22)
        Me.TabCompanyInfo.Name = "TabCompanyInfo"
        Me.TabCompanyInfo.Padding = New System.Windows.Forms.Padding(8)
        Me.TabCompanyInfo.Size = New System.Drawing.Size(536, 311)
        Me.TabCompanyInfo.TabIndex = 0
        Me.TabCompanyInfo.Text = "Company Information"
        Me.TabCompanyInfo.UseVisualStyleBackColor = True
        '
        'StraightLine1
        '
        Me.StraightLine1.AntiAlias = True
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine1.LineType = LineControls.Microsoft.Samples.StraightLineTypes.Vertical
        Me.StraightLine1.Location = New System.Drawing.Point(338, 11)
        Me.StraightLine1.Name = "StraightLine1"
        Me.StraightLine1.Size = New System.Drawing.Size(10, 289)
        Me.StraightLine1.TabIndex = 21
        Me.StraightLine1.Text = "StraightLine1"
        Me.StraightLine1.Thickness = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Fax:"
        '
        'LabelPhone
        '
        Me.LabelPhone.AutoSize = True
        Me.LabelPhone.Location = New System.Drawing.Point(11, 249)
        Me.LabelPhone.Name = "LabelPhone"
        Me.LabelPhone.Size = New System.Drawing.Size(61, 13)
        Me.LabelPhone.TabIndex = 17
        Me.LabelPhone.Text = "Telephone:"
        '
        'TextFax
        '
        Me.TextFax.Location = New System.Drawing.Point(129, 272)
        Me.TextFax.MaxLength = 20
        Me.TextFax.Name = "TextFax"
        Me.TextFax.Size = New System.Drawing.Size(123, 20)
        Me.TextFax.TabIndex = 20
        '
        'TextPhone
        '
        Me.TextPhone.Location = New System.Drawing.Point(129, 246)
        Me.TextPhone.MaxLength = 20
        Me.TextPhone.Name = "TextPhone"
        Me.TextPhone.Size = New System.Drawing.Size(123, 20)
        Me.TextPhone.TabIndex = 18
        '
        'TextAddress3
        '
        Me.TextAddress3.Location = New System.Drawing.Point(129, 98)
        Me.TextAddress3.MaxLength = 45
        Me.TextAddress3.Name = "TextAddress3"
        Me.TextAddress3.Size = New System.Drawing.Size(203, 20)
        Me.TextAddress3.TabIndex = 5
        '
        'LabelURL
        '
        Me.LabelURL.AutoSize = True
        Me.LabelURL.Location = New System.Drawing.Point(12, 214)
        Me.LabelURL.Name = "LabelURL"
        Me.LabelURL.Size = New System.Drawing.Size(79, 13)
        Me.LabelURL.TabIndex = 15
        Me.LabelURL.Text = "Company URL:"
        '
        'TextURL
        '
        Me.TextURL.Location = New System.Drawing.Point(129, 211)
        Me.TextURL.MaxLength = 45
        Me.TextURL.Name = "TextURL"
        Me.TextURL.Size = New System.Drawing.Size(203, 20)
        Me.TextURL.TabIndex = 16
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Location = New System.Drawing.Point(12, 188)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(76, 13)
        Me.LabelEmail.TabIndex = 13
        Me.LabelEmail.Text = "Email Address:"
        '
        'TextEmail
        '
        Me.TextEmail.Location = New System.Drawing.Point(129, 185)
        Me.TextEmail.MaxLength = 45
        Me.TextEmail.Name = "TextEmail"
        Me.TextEmail.Size = New System.Drawing.Size(203, 20)
        Me.TextEmail.TabIndex = 14
        '
        'LabelPrimaryContact
        '
        Me.LabelPrimaryContact.AutoSize = True
        Me.LabelPrimaryContact.Location = New System.Drawing.Point(11, 162)
        Me.LabelPrimaryContact.Name = "LabelPrimaryContact"
        Me.LabelPrimaryContact.Size = New System.Drawing.Size(84, 13)
        Me.LabelPrimaryContact.TabIndex = 10
        Me.LabelPrimaryContact.Text = "Primary Contact:"
        '
        'TextFirstName
        '
        Me.TextFirstName.Location = New System.Drawing.Point(129, 159)
        Me.TextFirstName.MaxLength = 15
        Me.TextFirstName.Name = "TextFirstName"
        Me.TextFirstName.Size = New System.Drawing.Size(74, 20)
        Me.TextFirstName.TabIndex = 11
        '
        'TextLastName
        '
        Me.TextLastName.Location = New System.Drawing.Point(209, 159)
        Me.TextLastName.MaxLength = 25
        Me.TextLastName.Name = "TextLastName"
        Me.TextLastName.Size = New System.Drawing.Size(123, 20)
        Me.TextLastName.TabIndex = 12
        '
        'LabelCityStateZip
        '
        Me.LabelCityStateZip.AutoSize = True
        Me.LabelCityStateZip.Location = New System.Drawing.Point(11, 127)
        Me.LabelCityStateZip.Name = "LabelCityStateZip"
        Me.LabelCityStateZip.Size = New System.Drawing.Size(89, 13)
        Me.LabelCityStateZip.TabIndex = 6
        Me.LabelCityStateZip.Text = "City / State / Zip:"
        '
        'LabelAddress1
        '
        Me.LabelAddress1.AutoSize = True
        Me.LabelAddress1.Location = New System.Drawing.Point(11, 49)
        Me.LabelAddress1.Name = "LabelAddress1"
        Me.LabelAddress1.Size = New System.Drawing.Size(48, 13)
        Me.LabelAddress1.TabIndex = 2
        Me.LabelAddress1.Text = "Address:"
        '
        'TextZip
        '
        Me.TextZip.Location = New System.Drawing.Point(293, 124)
        Me.TextZip.MaxLength = 5
        Me.TextZip.Name = "TextZip"
        Me.TextZip.Size = New System.Drawing.Size(39, 20)
        Me.TextZip.TabIndex = 9
        Me.TextZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextState
        '
        Me.TextState.Location = New System.Drawing.Point(258, 124)
        Me.TextState.MaxLength = 2
        Me.TextState.Name = "TextState"
        Me.TextState.Size = New System.Drawing.Size(29, 20)
        Me.TextState.TabIndex = 8
        Me.TextState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextCity
        '
        Me.TextCity.Location = New System.Drawing.Point(129, 124)
        Me.TextCity.MaxLength = 25
        Me.TextCity.Name = "TextCity"
        Me.TextCity.Size = New System.Drawing.Size(123, 20)
        Me.TextCity.TabIndex = 7
        '
        'TextAddress2
        '
        Me.TextAddress2.Location = New System.Drawing.Point(129, 72)
        Me.TextAddress2.MaxLength = 45
        Me.TextAddress2.Name = "TextAddress2"
        Me.TextAddress2.Size = New System.Drawing.Size(203, 20)
        Me.TextAddress2.TabIndex = 4
        '
        'TextAddress1
        '
        Me.TextAddress1.Location = New System.Drawing.Point(129, 46)
        Me.TextAddress1.MaxLength = 45
        Me.TextAddress1.Name = "TextAddress1"
        Me.TextAddress1.Size = New System.Drawing.Size(203, 20)
        Me.TextAddress1.TabIndex = 3
        '
        'TextCompanyName
        '
        Me.TextCompanyName.Location = New System.Drawing.Point(129, 20)
        Me.TextCompanyName.MaxLength = 45
        Me.TextCompanyName.Name = "TextCompanyName"
        Me.TextCompanyName.Size = New System.Drawing.Size(203, 20)
        Me.TextCompanyName.TabIndex = 1
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.Location = New System.Drawing.Point(11, 23)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(85, 13)
        Me.LabelCompanyName.TabIndex = 0
        Me.LabelCompanyName.Text = "Company Name:"
        '
        'TabTimeSettings
        '
        Me.TabTimeSettings.Controls.Add(Me.Label10)
        Me.TabTimeSettings.Controls.Add(Me.TextTimeOffset)
        Me.TabTimeSettings.Controls.Add(Me.Label8)
        Me.TabTimeSettings.Controls.Add(Me.TextSemiStart2)
        Me.TabTimeSettings.Controls.Add(Me.TextSemiStart1)
        Me.TabTimeSettings.Controls.Add(Me.CheckClientRequestTimeoff)
        Me.TabTimeSettings.Controls.Add(Me.CheckNegativeSickVaca)
        Me.TabTimeSettings.Controls.Add(Me.Label4)
        Me.TabTimeSettings.Controls.Add(Me.TextMaxHours)
        Me.TabTimeSettings.Controls.Add(Me.CheckQuarterHourRounding)
        Me.TabTimeSettings.Controls.Add(Me.Label2)
        Me.TabTimeSettings.Controls.Add(Me.LabelPunchIn)
        Me.TabTimeSettings.Controls.Add(Me.ComboOTType)
        Me.TabTimeSettings.Controls.Add(Me.Label3)
        Me.TabTimeSettings.Controls.Add(Me.TextOTHours)
        Me.TabTimeSettings.Location = New System.Drawing.Point(4, 22)
        Me.TabTimeSettings.Name = "TabTimeSettings"
        Me.TabTimeSettings.Size = New System.Drawing.Size(536, 311)
        Me.TabTimeSettings.TabIndex = 1
        Me.TabTimeSettings.Text = "Time Settings"
        Me.TabTimeSettings.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(319, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Time Offset"
        '
        'TextTimeOffset
        '
        Me.TextTimeOffset.Location = New System.Drawing.Point(341, 117)
        Me.TextTimeOffset.MaxLength = 2
        Me.TextTimeOffset.Name = "TextTimeOffset"
        Me.TextTimeOffset.Size = New System.Drawing.Size(31, 20)
        Me.TextTimeOffset.TabIndex = 46
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(167, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Semi-Monthly Starting Dates"
        '
        'TextSemiStart2
        '
        Me.TextSemiStart2.Location = New System.Drawing.Point(114, 228)
        Me.TextSemiStart2.Name = "TextSemiStart2"
        Me.TextSemiStart2.Size = New System.Drawing.Size(31, 20)
        Me.TextSemiStart2.TabIndex = 44
        '
        'TextSemiStart1
        '
        Me.TextSemiStart1.Location = New System.Drawing.Point(20, 228)
        Me.TextSemiStart1.Name = "TextSemiStart1"
        Me.TextSemiStart1.Size = New System.Drawing.Size(31, 20)
        Me.TextSemiStart1.TabIndex = 43
        '
        'CheckClientRequestTimeoff
        '
        Me.CheckClientRequestTimeoff.AutoSize = True
        Me.CheckClientRequestTimeoff.Location = New System.Drawing.Point(17, 154)
        Me.CheckClientRequestTimeoff.Name = "CheckClientRequestTimeoff"
        Me.CheckClientRequestTimeoff.Size = New System.Drawing.Size(168, 17)
        Me.CheckClientRequestTimeoff.TabIndex = 42
        Me.CheckClientRequestTimeoff.Text = "Force Client Time Off Request"
        Me.CheckClientRequestTimeoff.UseVisualStyleBackColor = True
        '
        'CheckNegativeSickVaca
        '
        Me.CheckNegativeSickVaca.AutoSize = True
        Me.CheckNegativeSickVaca.Location = New System.Drawing.Point(17, 131)
        Me.CheckNegativeSickVaca.Name = "CheckNegativeSickVaca"
        Me.CheckNegativeSickVaca.Size = New System.Drawing.Size(232, 17)
        Me.CheckNegativeSickVaca.TabIndex = 41
        Me.CheckNegativeSickVaca.Text = "Prevent Vacation/Sick from going Negative"
        Me.CheckNegativeSickVaca.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Max Hours Per Punch"
        '
        'TextMaxHours
        '
        Me.TextMaxHours.Location = New System.Drawing.Point(20, 86)
        Me.TextMaxHours.Name = "TextMaxHours"
        Me.TextMaxHours.Size = New System.Drawing.Size(31, 20)
        Me.TextMaxHours.TabIndex = 39
        Me.TextMaxHours.Text = "0"
        '
        'CheckQuarterHourRounding
        '
        Me.CheckQuarterHourRounding.AutoSize = True
        Me.CheckQuarterHourRounding.Location = New System.Drawing.Point(208, 43)
        Me.CheckQuarterHourRounding.Name = "CheckQuarterHourRounding"
        Me.CheckQuarterHourRounding.Size = New System.Drawing.Size(180, 17)
        Me.CheckQuarterHourRounding.TabIndex = 37
        Me.CheckQuarterHourRounding.Text = "Calculate with 1/4 hour rounding"
        Me.CheckQuarterHourRounding.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(208, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Rounding"
        '
        'LabelPunchIn
        '
        Me.LabelPunchIn.AutoSize = True
        Me.LabelPunchIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPunchIn.Location = New System.Drawing.Point(17, 17)
        Me.LabelPunchIn.Name = "LabelPunchIn"
        Me.LabelPunchIn.Size = New System.Drawing.Size(130, 13)
        Me.LabelPunchIn.TabIndex = 32
        Me.LabelPunchIn.Text = "Overtime Calculations"
        '
        'ComboOTType
        '
        Me.ComboOTType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboOTType.FormattingEnabled = True
        Me.ComboOTType.Items.AddRange(New Object() {"Day", "Week", "Month"})
        Me.ComboOTType.Location = New System.Drawing.Point(114, 39)
        Me.ComboOTType.Name = "ComboOTType"
        Me.ComboOTType.Size = New System.Drawing.Size(74, 21)
        Me.ComboOTType.TabIndex = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(54, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Hours Per"
        '
        'TextOTHours
        '
        Me.TextOTHours.Location = New System.Drawing.Point(17, 40)
        Me.TextOTHours.Name = "TextOTHours"
        Me.TextOTHours.Size = New System.Drawing.Size(31, 20)
        Me.TextOTHours.TabIndex = 33
        '
        'TabOtherSettings
        '
        Me.TabOtherSettings.Controls.Add(Me.CheckNoAgVantagePR)
        Me.TabOtherSettings.Controls.Add(Me.Label9)
        Me.TabOtherSettings.Controls.Add(Me.TextMobilePassword)
        Me.TabOtherSettings.Controls.Add(Me.CheckShowComputerName)
        Me.TabOtherSettings.Controls.Add(Me.CheckLockoutPR)
        Me.TabOtherSettings.Controls.Add(Me.Label7)
        Me.TabOtherSettings.Controls.Add(Me.TextSickHeading)
        Me.TabOtherSettings.Controls.Add(Me.Label6)
        Me.TabOtherSettings.Controls.Add(Me.TextVacationHeading)
        Me.TabOtherSettings.Controls.Add(Me.CheckSuperOverride)
        Me.TabOtherSettings.Controls.Add(Me.Label5)
        Me.TabOtherSettings.Controls.Add(Me.TextHolidTOID)
        Me.TabOtherSettings.Controls.Add(Me.CheckMgrApproval)
        Me.TabOtherSettings.Location = New System.Drawing.Point(4, 22)
        Me.TabOtherSettings.Name = "TabOtherSettings"
        Me.TabOtherSettings.Size = New System.Drawing.Size(536, 311)
        Me.TabOtherSettings.TabIndex = 2
        Me.TabOtherSettings.Text = "Other Settings"
        Me.TabOtherSettings.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 233)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 13)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "Company Mobile Password:"
        '
        'TextMobilePassword
        '
        Me.TextMobilePassword.Location = New System.Drawing.Point(161, 230)
        Me.TextMobilePassword.MaxLength = 30
        Me.TextMobilePassword.Name = "TextMobilePassword"
        Me.TextMobilePassword.Size = New System.Drawing.Size(70, 20)
        Me.TextMobilePassword.TabIndex = 53
        '
        'CheckShowComputerName
        '
        Me.CheckShowComputerName.AutoSize = True
        Me.CheckShowComputerName.Location = New System.Drawing.Point(21, 127)
        Me.CheckShowComputerName.Name = "CheckShowComputerName"
        Me.CheckShowComputerName.Size = New System.Drawing.Size(188, 17)
        Me.CheckShowComputerName.TabIndex = 52
        Me.CheckShowComputerName.Text = "Show Computer Name in Manager"
        Me.CheckShowComputerName.UseVisualStyleBackColor = True
        '
        'CheckLockoutPR
        '
        Me.CheckLockoutPR.AutoSize = True
        Me.CheckLockoutPR.Location = New System.Drawing.Point(21, 94)
        Me.CheckLockoutPR.Name = "CheckLockoutPR"
        Me.CheckLockoutPR.Size = New System.Drawing.Size(243, 17)
        Me.CheckLockoutPR.TabIndex = 51
        Me.CheckLockoutPR.Text = "Lock Out Pay Period After Sending Timecards"
        Me.CheckLockoutPR.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Sick Balance Heading:"
        '
        'TextSickHeading
        '
        Me.TextSickHeading.Location = New System.Drawing.Point(161, 191)
        Me.TextSickHeading.MaxLength = 10
        Me.TextSickHeading.Name = "TextSickHeading"
        Me.TextSickHeading.Size = New System.Drawing.Size(70, 20)
        Me.TextSickHeading.TabIndex = 49
        Me.TextSickHeading.Text = "Sick"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Vacation Balance Heading:"
        '
        'TextVacationHeading
        '
        Me.TextVacationHeading.Location = New System.Drawing.Point(161, 161)
        Me.TextVacationHeading.MaxLength = 10
        Me.TextVacationHeading.Name = "TextVacationHeading"
        Me.TextVacationHeading.Size = New System.Drawing.Size(70, 20)
        Me.TextVacationHeading.TabIndex = 47
        Me.TextVacationHeading.Text = "Vacation"
        '
        'CheckSuperOverride
        '
        Me.CheckSuperOverride.AutoSize = True
        Me.CheckSuperOverride.Location = New System.Drawing.Point(21, 58)
        Me.CheckSuperOverride.Name = "CheckSuperOverride"
        Me.CheckSuperOverride.Size = New System.Drawing.Size(231, 17)
        Me.CheckSuperOverride.TabIndex = 46
        Me.CheckSuperOverride.Text = "Only super user can punch out active users"
        Me.CheckSuperOverride.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(204, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Auto Holiday Code"
        '
        'TextHolidTOID
        '
        Me.TextHolidTOID.Location = New System.Drawing.Point(305, 25)
        Me.TextHolidTOID.MaxLength = 10
        Me.TextHolidTOID.Name = "TextHolidTOID"
        Me.TextHolidTOID.Size = New System.Drawing.Size(70, 20)
        Me.TextHolidTOID.TabIndex = 44
        '
        'CheckMgrApproval
        '
        Me.CheckMgrApproval.AutoSize = True
        Me.CheckMgrApproval.Location = New System.Drawing.Point(21, 24)
        Me.CheckMgrApproval.Name = "CheckMgrApproval"
        Me.CheckMgrApproval.Size = New System.Drawing.Size(177, 17)
        Me.CheckMgrApproval.TabIndex = 43
        Me.CheckMgrApproval.Text = "Manager Approval of Timecards"
        Me.CheckMgrApproval.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(370, 355)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(466, 355)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(90, 23)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'CheckNoAgVantagePR
        '
        Me.CheckNoAgVantagePR.AutoSize = True
        Me.CheckNoAgVantagePR.Location = New System.Drawing.Point(21, 266)
        Me.CheckNoAgVantagePR.Name = "CheckNoAgVantagePR"
        Me.CheckNoAgVantagePR.Size = New System.Drawing.Size(253, 17)
        Me.CheckNoAgVantagePR.TabIndex = 55
        Me.CheckNoAgVantagePR.Text = "Use ETA Employee Names (NO AgVantage PR)"
        Me.CheckNoAgVantagePR.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(568, 390)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabCompanyInfo.ResumeLayout(False)
        Me.TabCompanyInfo.PerformLayout()
        Me.TabTimeSettings.ResumeLayout(False)
        Me.TabTimeSettings.PerformLayout()
        Me.TabOtherSettings.ResumeLayout(False)
        Me.TabOtherSettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabCompanyInfo As System.Windows.Forms.TabPage
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents LabelCityStateZip As System.Windows.Forms.Label
    Friend WithEvents LabelAddress1 As System.Windows.Forms.Label
    Friend WithEvents TextZip As System.Windows.Forms.TextBox
    Friend WithEvents TextState As System.Windows.Forms.TextBox
    Friend WithEvents TextCity As System.Windows.Forms.TextBox
    Friend WithEvents TextAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents TextAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents TextCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents LabelURL As System.Windows.Forms.Label
    Friend WithEvents TextURL As System.Windows.Forms.TextBox
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents TextEmail As System.Windows.Forms.TextBox
    Friend WithEvents LabelPrimaryContact As System.Windows.Forms.Label
    Friend WithEvents TextFirstName As System.Windows.Forms.TextBox
    Friend WithEvents TextLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelPhone As System.Windows.Forms.Label
    Friend WithEvents TextFax As System.Windows.Forms.TextBox
    Friend WithEvents TextPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents StraightLine1 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents TabTimeSettings As System.Windows.Forms.TabPage
    Friend WithEvents CheckQuarterHourRounding As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelPunchIn As System.Windows.Forms.Label
    Friend WithEvents ComboOTType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextOTHours As System.Windows.Forms.TextBox
    Friend WithEvents TabOtherSettings As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextHolidTOID As System.Windows.Forms.TextBox
    Friend WithEvents CheckMgrApproval As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextMaxHours As System.Windows.Forms.TextBox
    Friend WithEvents CheckNegativeSickVaca As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSuperOverride As System.Windows.Forms.CheckBox
    Friend WithEvents CheckClientRequestTimeoff As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextSickHeading As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextVacationHeading As System.Windows.Forms.TextBox
    Friend WithEvents CheckLockoutPR As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextSemiStart2 As System.Windows.Forms.TextBox
    Friend WithEvents TextSemiStart1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckShowComputerName As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextMobilePassword As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextTimeOffset As System.Windows.Forms.TextBox
    Friend WithEvents CheckNoAgVantagePR As System.Windows.Forms.CheckBox
End Class
