' A settings dialog that reads company, contact, overtime, time-off and pay-period values from a
' SharedServices.Constants object, shows them in the form's controls, and writes them back when OK
' is pressed. Load builds the overtime-type lookup table first, so the combo can accept the stored
' type as its selected value, then calls LoadConstants. LoadConstants creates the constants object
' that SaveConstants later edits and saves, so saving depends on Load having run. Errors in both
' are passed to ErrorHandler.Trap, and a save error also sets saveFailed, which ButtonOK_Click
' checks.
Imports SharedServices
Imports zugang
Imports daten
Imports geheimnis

Public Class Settings

    Dim Err As New ErrorHandler
    ''' <summary>
    ''' Lookup table of overtime period codes bound to ComboOTType; its ot_type column is what the
    ''' combo reports as SelectedValue.
    ''' </summary>
    Dim dtOT As New DataTable
    ''' <summary>
    ''' Created in LoadConstants and reused by SaveConstants, so the object that was read is the one
    ''' that gets updated and saved.
    ''' </summary>
    Dim constants As SharedServices.Constants
    ''' <summary>
    ''' Reset at the start of each OK click and set only in SaveConstants' catch block.
    ''' </summary>
    Dim saveFailed As Boolean


    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Cancel closes without touching constants, so any edits in the controls are discarded.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        saveFailed = False
        SaveConstants()
        ' SaveConstants traps its own errors and flags a failure, so the dialog stays open when
        ' the save failed.
        If saveFailed Then Exit Sub
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the visibility changes; the mobile password is still loaded into the box and saved
        ' back either way.
        If Not SharedParms._ibmI Then
            TextMobilePassword.Visible = False
        End If

        Text = "Program Settings"
        Icon = My.Resources.ico_options

        dtOT.Columns.Add("ot_type")
        dtOT.Columns.Add("ot_desc")

        Dim R As DataRow = dtOT.NewRow
        R("ot_type") = "D"
        R("ot_desc") = "Day"
        dtOT.Rows.Add(R)

        R = dtOT.NewRow
        R("ot_type") = "W"
        R("ot_desc") = "Week"
        dtOT.Rows.Add(R)

        R = dtOT.NewRow
        R("ot_type") = "M"
        R("ot_desc") = "Month"
        dtOT.Rows.Add(R)

        ' The table is bound before LoadConstants runs, so that setting SelectedValue can find a
        ' matching row; only the codes D, W and M can match.
        ComboOTType.DataSource = dtOT
        ComboOTType.DisplayMember = "ot_desc"
        ComboOTType.ValueMember = "ot_type"

        LoadConstants()


    End Sub

    Private Sub LoadConstants()

        constants = New SharedServices.Constants(Parameters.ConnString)

        Try
            With constants
                ' When ConstantsSetup is false, every control keeps its designer default, and a
                ' later OK saves those defaults.
                If .ConstantsSetup Then
                    TextCompanyName.Text = .CompanyName
                    TextAddress1.Text = .Address1
                    TextAddress2.Text = .Address2
                    TextAddress3.Text = .Address3
                    TextCity.Text = .City
                    TextState.Text = .State
                    TextZip.Text = .Zip
                    TextFirstName.Text = .ContactFirstName
                    TextLastName.Text = .ContactLastName
                    TextEmail.Text = .ContactEmail
                    TextURL.Text = .CompanyURL
                    TextPhone.Text = .CompanyPhone
                    TextFax.Text = .CompanyFax

                    TextOTHours.Text = .OvertimeHours
                    ComboOTType.SelectedValue = .OvertimeType
                    CheckQuarterHourRounding.Checked = .RoundToQuarterHour
                    CheckMgrApproval.Checked = .ManagerApproval
                    TextHolidTOID.Text = .HolidayTOID
                    TextMaxHours.Text = .MaxHours
                    CheckNegativeSickVaca.Checked = .NegativeVaca
                    CheckSuperOverride.Checked = .SuperOverride
                    CheckClientRequestTimeoff.Checked = .ClientRequestTimeoff
                    TextVacationHeading.Text = .VacationHeading
                    TextSickHeading.Text = .SickHeading
                    CheckLockoutPR.Checked = .LockoutPR

                    TextSemiStart1.Text = .SemiMonthlyStartDate1
                    TextSemiStart2.Text = .SemiMonthlyStartDate2
                    CheckShowComputerName.Checked = .ShowComputerName
                    TextMobilePassword.Text = .MobilePassword
                    TextTimeOffset.Text = .UTCOffset
                    CheckNoAgVantagePR.Checked = .NoPR
                End If
            End With
        Catch ex As Exception
            Err.Trap(ex, Name, "LoadConstants", False)
        End Try

    End Sub

    Private Sub SaveConstants()

        Try
            With constants
                .CompanyName = TextCompanyName.Text
                .Address1 = TextAddress1.Text
                .Address2 = TextAddress2.Text
                .Address3 = TextAddress3.Text
                .City = TextCity.Text
                .State = TextState.Text
                .Zip = TextZip.Text
                .ContactFirstName = TextFirstName.Text
                .ContactLastName = TextLastName.Text
                .ContactEmail = TextEmail.Text
                .CompanyURL = TextURL.Text
                .CompanyPhone = TextPhone.Text
                .CompanyFax = TextFax.Text

                .OvertimeHours = TextOTHours.Text
                .OvertimeType = ComboOTType.SelectedValue
                .RoundToQuarterHour = CheckQuarterHourRounding.Checked
                .ManagerApproval = CheckMgrApproval.Checked
                ' A blank or non-numeric holiday ID is stored as 0; numeric text goes through
                ' CLng, so "12" gives 12 and "2.5" rounds to 2.
                Dim nt As Long = 0
                If IsNumeric(TextHolidTOID.Text) Then
                    nt = CLng(TextHolidTOID.Text)
                End If
                .HolidayTOID = nt
                .MaxHours = TextMaxHours.Text
                .NegativeVaca = CheckNegativeSickVaca.Checked
                .SuperOverride = CheckSuperOverride.Checked
                .ClientRequestTimeoff = CheckClientRequestTimeoff.Checked
                ' Only the two headings are trimmed; the other text fields are saved exactly as
                ' typed.
                .VacationHeading = TextVacationHeading.Text.Trim
                .SickHeading = TextSickHeading.Text.Trim
                .LockoutPR = CheckLockoutPR.Checked
                ' The semi-monthly start days default to 1 and 15 when their boxes are not
                ' numeric; for example, a blank first box with "16" in the second saves 1 and 16.
                ' No range check is applied.
                Dim k As Long = 1
                Dim l As Long = 15

                If IsNumeric(TextSemiStart1.Text.Trim) Then
                    k = CLng(TextSemiStart1.Text.Trim)
                End If
                If IsNumeric(TextSemiStart2.Text.Trim) Then
                    l = CLng(TextSemiStart2.Text.Trim)
                End If


                .SemiMonthlyStartDate1 = k
                .SemiMonthlyStartDate2 = l
                .ShowComputerName = CheckShowComputerName.Checked
                .MobilePassword = TextMobilePassword.Text
                .UTCOffset = TextTimeOffset.Text
                .NoPR = CheckNoAgVantagePR.Checked
            End With
            ' Save runs only after every property has been assigned, so an exception from any
            ' assignment skips it and goes to the catch.
            constants.Save()
        Catch ex As Exception
            Err.Trap(ex, Name, "SaveConstants", False)
            ' ButtonOK_Click sees this flag and returns before setting DialogResult, leaving the
            ' dialog open.
            saveFailed = True
        End Try

    End Sub

End Class
