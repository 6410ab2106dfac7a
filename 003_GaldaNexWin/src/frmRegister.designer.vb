Imports GaldaNex.Def

Imports GaldaNex.Forms
Imports GaldaNex.Win.Globals
Imports GaldaNex.Dialog
Imports GaldaNex.IO
Imports GaldaNex.DBEngine
Imports GaldaNex.XP
Partial Public Class frmRegister
  Inherits System.Windows.Forms.Form

  Friend WithEvents Label25 As Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents cmdFinish As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdPurchasing As System.Windows.Forms.Button
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblCDKey As System.Windows.Forms.Label
    Friend WithEvents lblRegister As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblOrganization As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblZipCode As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblHear As System.Windows.Forms.Label
    Friend WithEvents chkHearWeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkHearMagazine As System.Windows.Forms.CheckBox
    Friend WithEvents chkHearColleague As System.Windows.Forms.CheckBox
    Friend WithEvents chkHearSeminar As System.Windows.Forms.CheckBox
    Friend WithEvents chkHearOther As System.Windows.Forms.CheckBox
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents optActivityEducation As System.Windows.Forms.RadioButton
    Friend WithEvents optActivityResearch As System.Windows.Forms.RadioButton
    Friend WithEvents optActivityIndustry As System.Windows.Forms.RadioButton
    Friend WithEvents optActivityHealth As System.Windows.Forms.RadioButton
    Friend WithEvents optActivityGovernment As System.Windows.Forms.RadioButton
    Friend WithEvents optActivityOther As System.Windows.Forms.RadioButton
    Friend WithEvents lblFunction As System.Windows.Forms.Label
    Friend WithEvents optFunctionStudent As System.Windows.Forms.RadioButton
    Friend WithEvents optFunctionTeacher As System.Windows.Forms.RadioButton
    Friend WithEvents optFunctionResearcher As System.Windows.Forms.RadioButton
    Friend WithEvents optFunctionAnalyst As System.Windows.Forms.RadioButton
    Friend WithEvents optFunctionManager As System.Windows.Forms.RadioButton
    Friend WithEvents optFunctionOther As System.Windows.Forms.RadioButton
    Friend WithEvents lblUsing As System.Windows.Forms.Label
    Friend WithEvents chkUsingTeaching As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsingResearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsingQuality As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsingMarketing As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsingOther As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        localres = New System.Resources.ResourceManager(GetType(frmRegister))
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.tabWizard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tbpActivate = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tbpRegister = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tbpHear = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tbpActivity = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tbpJocFunction = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tbpUsing = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblCDKey = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.txtCDKey = New System.Windows.Forms.TextBox
        Me.lblRegister = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.lblOrganization = New System.Windows.Forms.Label
        Me.txtOrganization = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.lblZipCode = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.lblHear = New System.Windows.Forms.Label
        Me.chkHearWeb = New System.Windows.Forms.CheckBox
        Me.chkHearMagazine = New System.Windows.Forms.CheckBox
        Me.chkHearColleague = New System.Windows.Forms.CheckBox
        Me.chkHearSeminar = New System.Windows.Forms.CheckBox
        Me.chkHearOther = New System.Windows.Forms.CheckBox
        Me.lblActivity = New System.Windows.Forms.Label
        Me.optActivityEducation = New System.Windows.Forms.RadioButton
        Me.optActivityResearch = New System.Windows.Forms.RadioButton
        Me.optActivityIndustry = New System.Windows.Forms.RadioButton
        Me.optActivityHealth = New System.Windows.Forms.RadioButton
        Me.optActivityGovernment = New System.Windows.Forms.RadioButton
        Me.optActivityOther = New System.Windows.Forms.RadioButton
        Me.lblFunction = New System.Windows.Forms.Label
        Me.optFunctionStudent = New System.Windows.Forms.RadioButton
        Me.optFunctionTeacher = New System.Windows.Forms.RadioButton
        Me.optFunctionResearcher = New System.Windows.Forms.RadioButton
        Me.optFunctionAnalyst = New System.Windows.Forms.RadioButton
        Me.optFunctionManager = New System.Windows.Forms.RadioButton
        Me.optFunctionOther = New System.Windows.Forms.RadioButton
        Me.lblUsing = New System.Windows.Forms.Label
        Me.chkUsingTeaching = New System.Windows.Forms.CheckBox
        Me.chkUsingResearch = New System.Windows.Forms.CheckBox
        Me.chkUsingQuality = New System.Windows.Forms.CheckBox
        Me.chkUsingMarketing = New System.Windows.Forms.CheckBox
        Me.chkUsingOther = New System.Windows.Forms.CheckBox
        Me.chkSendRegistration = New System.Windows.Forms.CheckBox
        Me.cmdPurchasing = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdFinish = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.tabWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWizard.SuspendLayout()
        Me.tbpActivate.SuspendLayout()
        Me.tbpRegister.SuspendLayout()
        Me.tbpHear.SuspendLayout()
        Me.tbpActivity.SuspendLayout()
        Me.tbpJocFunction.SuspendLayout()
        Me.tbpUsing.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbpActivate
        '
        Me.tbpActivate.Controls.Add(Me.Label25)
        Me.tbpActivate.Controls.Add(Me.lblUserName)
        Me.tbpActivate.Controls.Add(Me.txtUserName)
        Me.tbpActivate.Controls.Add(Me.lblCompany)
        Me.tbpActivate.Controls.Add(Me.txtCompany)
        Me.tbpActivate.Controls.Add(Me.lblCDKey)
        Me.tbpActivate.Controls.Add(Me.txtCDKey)
        Me.tbpActivate.Location = New System.Drawing.Point(1, 1)
        Me.tbpActivate.Name = "tbpActivate"
        Me.tbpActivate.Size = New System.Drawing.Size(492, 318)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(12, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(468, 56)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Enter your name, your company and the CD key of your copy of GaldaNex, then click Finish. To send your registration as well, check the box below and click Next."
        '
        'lblUserName
        '
        Me.lblUserName.Location = New System.Drawing.Point(12, 87)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(120, 16)
        Me.lblUserName.TabIndex = 1
        Me.lblUserName.Text = "User name:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(140, 84)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(330, 20)
        Me.txtUserName.TabIndex = 2
        Me.txtUserName.Text = ""
        '
        'lblCompany
        '
        Me.lblCompany.Location = New System.Drawing.Point(12, 117)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(120, 16)
        Me.lblCompany.TabIndex = 3
        Me.lblCompany.Text = "Company:"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(140, 114)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(330, 20)
        Me.txtCompany.TabIndex = 4
        Me.txtCompany.Text = ""
        '
        'lblCDKey
        '
        Me.lblCDKey.Location = New System.Drawing.Point(12, 147)
        Me.lblCDKey.Name = "lblCDKey"
        Me.lblCDKey.Size = New System.Drawing.Size(120, 16)
        Me.lblCDKey.TabIndex = 5
        Me.lblCDKey.Text = "CD key:"
        '
        'txtCDKey
        '
        Me.txtCDKey.Location = New System.Drawing.Point(140, 144)
        Me.txtCDKey.Name = "txtCDKey"
        Me.txtCDKey.Size = New System.Drawing.Size(330, 20)
        Me.txtCDKey.TabIndex = 6
        Me.txtCDKey.Text = ""
        '
        'tbpRegister
        '
        Me.tbpRegister.Controls.Add(Me.lblRegister)
        Me.tbpRegister.Controls.Add(Me.lblEmail)
        Me.tbpRegister.Controls.Add(Me.txtEmail)
        Me.tbpRegister.Controls.Add(Me.lblFirstName)
        Me.tbpRegister.Controls.Add(Me.txtFirstName)
        Me.tbpRegister.Controls.Add(Me.lblLastName)
        Me.tbpRegister.Controls.Add(Me.txtLastName)
        Me.tbpRegister.Controls.Add(Me.lblOrganization)
        Me.tbpRegister.Controls.Add(Me.txtOrganization)
        Me.tbpRegister.Controls.Add(Me.lblAddress)
        Me.tbpRegister.Controls.Add(Me.txtAddress)
        Me.tbpRegister.Controls.Add(Me.lblCity)
        Me.tbpRegister.Controls.Add(Me.txtCity)
        Me.tbpRegister.Controls.Add(Me.lblState)
        Me.tbpRegister.Controls.Add(Me.txtState)
        Me.tbpRegister.Controls.Add(Me.lblZipCode)
        Me.tbpRegister.Controls.Add(Me.txtZipCode)
        Me.tbpRegister.Controls.Add(Me.lblCountry)
        Me.tbpRegister.Controls.Add(Me.txtCountry)
        Me.tbpRegister.Controls.Add(Me.lblPhone)
        Me.tbpRegister.Controls.Add(Me.txtPhone)
        Me.tbpRegister.Location = New System.Drawing.Point(1, 1)
        Me.tbpRegister.Name = "tbpRegister"
        Me.tbpRegister.Size = New System.Drawing.Size(492, 318)
        '
        'lblRegister
        '
        Me.lblRegister.Location = New System.Drawing.Point(12, 8)
        Me.lblRegister.Name = "lblRegister"
        Me.lblRegister.Size = New System.Drawing.Size(468, 28)
        Me.lblRegister.TabIndex = 0
        Me.lblRegister.Text = "Your e-mail address is required; the other fields are optional."
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(12, 43)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(120, 16)
        Me.lblEmail.TabIndex = 1
        Me.lblEmail.Text = "E-mail:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(140, 40)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(330, 20)
        Me.txtEmail.TabIndex = 2
        Me.txtEmail.Text = ""
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(12, 70)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(120, 16)
        Me.lblFirstName.TabIndex = 3
        Me.lblFirstName.Text = "First name:"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(140, 67)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(330, 20)
        Me.txtFirstName.TabIndex = 4
        Me.txtFirstName.Text = ""
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(12, 97)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(120, 16)
        Me.lblLastName.TabIndex = 5
        Me.lblLastName.Text = "Last name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(140, 94)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(330, 20)
        Me.txtLastName.TabIndex = 6
        Me.txtLastName.Text = ""
        '
        'lblOrganization
        '
        Me.lblOrganization.Location = New System.Drawing.Point(12, 124)
        Me.lblOrganization.Name = "lblOrganization"
        Me.lblOrganization.Size = New System.Drawing.Size(120, 16)
        Me.lblOrganization.TabIndex = 7
        Me.lblOrganization.Text = "Organization:"
        '
        'txtOrganization
        '
        Me.txtOrganization.Location = New System.Drawing.Point(140, 121)
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(330, 20)
        Me.txtOrganization.TabIndex = 8
        Me.txtOrganization.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(12, 151)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(120, 16)
        Me.lblAddress.TabIndex = 9
        Me.lblAddress.Text = "Address:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(140, 148)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(330, 20)
        Me.txtAddress.TabIndex = 10
        Me.txtAddress.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(12, 178)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(120, 16)
        Me.lblCity.TabIndex = 11
        Me.lblCity.Text = "City:"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(140, 175)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(330, 20)
        Me.txtCity.TabIndex = 12
        Me.txtCity.Text = ""
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(12, 205)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(120, 16)
        Me.lblState.TabIndex = 13
        Me.lblState.Text = "State or province:"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(140, 202)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(330, 20)
        Me.txtState.TabIndex = 14
        Me.txtState.Text = ""
        '
        'lblZipCode
        '
        Me.lblZipCode.Location = New System.Drawing.Point(12, 232)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(120, 16)
        Me.lblZipCode.TabIndex = 15
        Me.lblZipCode.Text = "Zip or postal code:"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(140, 229)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(330, 20)
        Me.txtZipCode.TabIndex = 16
        Me.txtZipCode.Text = ""
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(12, 259)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(120, 16)
        Me.lblCountry.TabIndex = 17
        Me.lblCountry.Text = "Country:"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(140, 256)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(330, 20)
        Me.txtCountry.TabIndex = 18
        Me.txtCountry.Text = ""
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(12, 286)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(120, 16)
        Me.lblPhone.TabIndex = 19
        Me.lblPhone.Text = "Phone:"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(140, 283)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(330, 20)
        Me.txtPhone.TabIndex = 20
        Me.txtPhone.Text = ""
        '
        'tbpHear
        '
        Me.tbpHear.Controls.Add(Me.lblHear)
        Me.tbpHear.Controls.Add(Me.chkHearWeb)
        Me.tbpHear.Controls.Add(Me.chkHearMagazine)
        Me.tbpHear.Controls.Add(Me.chkHearColleague)
        Me.tbpHear.Controls.Add(Me.chkHearSeminar)
        Me.tbpHear.Controls.Add(Me.chkHearOther)
        Me.tbpHear.Location = New System.Drawing.Point(1, 1)
        Me.tbpHear.Name = "tbpHear"
        Me.tbpHear.Size = New System.Drawing.Size(492, 318)
        '
        'lblHear
        '
        Me.lblHear.Location = New System.Drawing.Point(12, 12)
        Me.lblHear.Name = "lblHear"
        Me.lblHear.Size = New System.Drawing.Size(468, 20)
        Me.lblHear.TabIndex = 0
        Me.lblHear.Text = "How did you hear about GaldaNex?"
        '
        'chkHearWeb
        '
        Me.chkHearWeb.Location = New System.Drawing.Point(24, 40)
        Me.chkHearWeb.Name = "chkHearWeb"
        Me.chkHearWeb.Size = New System.Drawing.Size(300, 22)
        Me.chkHearWeb.TabIndex = 1
        Me.chkHearWeb.Text = "Web search"
        '
        'chkHearMagazine
        '
        Me.chkHearMagazine.Location = New System.Drawing.Point(24, 66)
        Me.chkHearMagazine.Name = "chkHearMagazine"
        Me.chkHearMagazine.Size = New System.Drawing.Size(300, 22)
        Me.chkHearMagazine.TabIndex = 2
        Me.chkHearMagazine.Text = "Magazine"
        '
        'chkHearColleague
        '
        Me.chkHearColleague.Location = New System.Drawing.Point(24, 92)
        Me.chkHearColleague.Name = "chkHearColleague"
        Me.chkHearColleague.Size = New System.Drawing.Size(300, 22)
        Me.chkHearColleague.TabIndex = 3
        Me.chkHearColleague.Text = "Colleague"
        '
        'chkHearSeminar
        '
        Me.chkHearSeminar.Location = New System.Drawing.Point(24, 118)
        Me.chkHearSeminar.Name = "chkHearSeminar"
        Me.chkHearSeminar.Size = New System.Drawing.Size(300, 22)
        Me.chkHearSeminar.TabIndex = 4
        Me.chkHearSeminar.Text = "Seminar"
        '
        'chkHearOther
        '
        Me.chkHearOther.Location = New System.Drawing.Point(24, 144)
        Me.chkHearOther.Name = "chkHearOther"
        Me.chkHearOther.Size = New System.Drawing.Size(300, 22)
        Me.chkHearOther.TabIndex = 5
        Me.chkHearOther.Text = "Other"
        '
        'tbpActivity
        '
        Me.tbpActivity.Controls.Add(Me.lblActivity)
        Me.tbpActivity.Controls.Add(Me.optActivityEducation)
        Me.tbpActivity.Controls.Add(Me.optActivityResearch)
        Me.tbpActivity.Controls.Add(Me.optActivityIndustry)
        Me.tbpActivity.Controls.Add(Me.optActivityHealth)
        Me.tbpActivity.Controls.Add(Me.optActivityGovernment)
        Me.tbpActivity.Controls.Add(Me.optActivityOther)
        Me.tbpActivity.Location = New System.Drawing.Point(1, 1)
        Me.tbpActivity.Name = "tbpActivity"
        Me.tbpActivity.Size = New System.Drawing.Size(492, 318)
        '
        'lblActivity
        '
        Me.lblActivity.Location = New System.Drawing.Point(12, 12)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(468, 20)
        Me.lblActivity.TabIndex = 0
        Me.lblActivity.Text = "What is your field of activity?"
        '
        'optActivityEducation
        '
        Me.optActivityEducation.Location = New System.Drawing.Point(24, 40)
        Me.optActivityEducation.Name = "optActivityEducation"
        Me.optActivityEducation.Size = New System.Drawing.Size(300, 22)
        Me.optActivityEducation.TabIndex = 1
        Me.optActivityEducation.Text = "Education"
        '
        'optActivityResearch
        '
        Me.optActivityResearch.Location = New System.Drawing.Point(24, 66)
        Me.optActivityResearch.Name = "optActivityResearch"
        Me.optActivityResearch.Size = New System.Drawing.Size(300, 22)
        Me.optActivityResearch.TabIndex = 2
        Me.optActivityResearch.Text = "Research"
        '
        'optActivityIndustry
        '
        Me.optActivityIndustry.Location = New System.Drawing.Point(24, 92)
        Me.optActivityIndustry.Name = "optActivityIndustry"
        Me.optActivityIndustry.Size = New System.Drawing.Size(300, 22)
        Me.optActivityIndustry.TabIndex = 3
        Me.optActivityIndustry.Text = "Industry"
        '
        'optActivityHealth
        '
        Me.optActivityHealth.Location = New System.Drawing.Point(24, 118)
        Me.optActivityHealth.Name = "optActivityHealth"
        Me.optActivityHealth.Size = New System.Drawing.Size(300, 22)
        Me.optActivityHealth.TabIndex = 4
        Me.optActivityHealth.Text = "Health"
        '
        'optActivityGovernment
        '
        Me.optActivityGovernment.Location = New System.Drawing.Point(24, 144)
        Me.optActivityGovernment.Name = "optActivityGovernment"
        Me.optActivityGovernment.Size = New System.Drawing.Size(300, 22)
        Me.optActivityGovernment.TabIndex = 5
        Me.optActivityGovernment.Text = "Government"
        '
        'optActivityOther
        '
        Me.optActivityOther.Location = New System.Drawing.Point(24, 170)
        Me.optActivityOther.Name = "optActivityOther"
        Me.optActivityOther.Size = New System.Drawing.Size(300, 22)
        Me.optActivityOther.TabIndex = 6
        Me.optActivityOther.Text = "Other"
        '
        'tbpJocFunction
        '
        Me.tbpJocFunction.Controls.Add(Me.lblFunction)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionStudent)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionTeacher)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionResearcher)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionAnalyst)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionManager)
        Me.tbpJocFunction.Controls.Add(Me.optFunctionOther)
        Me.tbpJocFunction.Location = New System.Drawing.Point(1, 1)
        Me.tbpJocFunction.Name = "tbpJocFunction"
        Me.tbpJocFunction.Size = New System.Drawing.Size(492, 318)
        '
        'lblFunction
        '
        Me.lblFunction.Location = New System.Drawing.Point(12, 12)
        Me.lblFunction.Name = "lblFunction"
        Me.lblFunction.Size = New System.Drawing.Size(468, 20)
        Me.lblFunction.TabIndex = 0
        Me.lblFunction.Text = "What is your job function?"
        '
        'optFunctionStudent
        '
        Me.optFunctionStudent.Location = New System.Drawing.Point(24, 40)
        Me.optFunctionStudent.Name = "optFunctionStudent"
        Me.optFunctionStudent.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionStudent.TabIndex = 1
        Me.optFunctionStudent.Text = "Student"
        '
        'optFunctionTeacher
        '
        Me.optFunctionTeacher.Location = New System.Drawing.Point(24, 66)
        Me.optFunctionTeacher.Name = "optFunctionTeacher"
        Me.optFunctionTeacher.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionTeacher.TabIndex = 2
        Me.optFunctionTeacher.Text = "Teacher"
        '
        'optFunctionResearcher
        '
        Me.optFunctionResearcher.Location = New System.Drawing.Point(24, 92)
        Me.optFunctionResearcher.Name = "optFunctionResearcher"
        Me.optFunctionResearcher.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionResearcher.TabIndex = 3
        Me.optFunctionResearcher.Text = "Researcher"
        '
        'optFunctionAnalyst
        '
        Me.optFunctionAnalyst.Location = New System.Drawing.Point(24, 118)
        Me.optFunctionAnalyst.Name = "optFunctionAnalyst"
        Me.optFunctionAnalyst.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionAnalyst.TabIndex = 4
        Me.optFunctionAnalyst.Text = "Analyst"
        '
        'optFunctionManager
        '
        Me.optFunctionManager.Location = New System.Drawing.Point(24, 144)
        Me.optFunctionManager.Name = "optFunctionManager"
        Me.optFunctionManager.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionManager.TabIndex = 5
        Me.optFunctionManager.Text = "Manager"
        '
        'optFunctionOther
        '
        Me.optFunctionOther.Location = New System.Drawing.Point(24, 170)
        Me.optFunctionOther.Name = "optFunctionOther"
        Me.optFunctionOther.Size = New System.Drawing.Size(300, 22)
        Me.optFunctionOther.TabIndex = 6
        Me.optFunctionOther.Text = "Other"
        '
        'tbpUsing
        '
        Me.tbpUsing.Controls.Add(Me.lblUsing)
        Me.tbpUsing.Controls.Add(Me.chkUsingTeaching)
        Me.tbpUsing.Controls.Add(Me.chkUsingResearch)
        Me.tbpUsing.Controls.Add(Me.chkUsingQuality)
        Me.tbpUsing.Controls.Add(Me.chkUsingMarketing)
        Me.tbpUsing.Controls.Add(Me.chkUsingOther)
        Me.tbpUsing.Location = New System.Drawing.Point(1, 1)
        Me.tbpUsing.Name = "tbpUsing"
        Me.tbpUsing.Size = New System.Drawing.Size(492, 318)
        '
        'lblUsing
        '
        Me.lblUsing.Location = New System.Drawing.Point(12, 12)
        Me.lblUsing.Name = "lblUsing"
        Me.lblUsing.Size = New System.Drawing.Size(468, 20)
        Me.lblUsing.TabIndex = 0
        Me.lblUsing.Text = "What will you use GaldaNex for?"
        '
        'chkUsingTeaching
        '
        Me.chkUsingTeaching.Location = New System.Drawing.Point(24, 40)
        Me.chkUsingTeaching.Name = "chkUsingTeaching"
        Me.chkUsingTeaching.Size = New System.Drawing.Size(300, 22)
        Me.chkUsingTeaching.TabIndex = 1
        Me.chkUsingTeaching.Text = "Teaching"
        '
        'chkUsingResearch
        '
        Me.chkUsingResearch.Location = New System.Drawing.Point(24, 66)
        Me.chkUsingResearch.Name = "chkUsingResearch"
        Me.chkUsingResearch.Size = New System.Drawing.Size(300, 22)
        Me.chkUsingResearch.TabIndex = 2
        Me.chkUsingResearch.Text = "Research"
        '
        'chkUsingQuality
        '
        Me.chkUsingQuality.Location = New System.Drawing.Point(24, 92)
        Me.chkUsingQuality.Name = "chkUsingQuality"
        Me.chkUsingQuality.Size = New System.Drawing.Size(300, 22)
        Me.chkUsingQuality.TabIndex = 3
        Me.chkUsingQuality.Text = "Quality control"
        '
        'chkUsingMarketing
        '
        Me.chkUsingMarketing.Location = New System.Drawing.Point(24, 118)
        Me.chkUsingMarketing.Name = "chkUsingMarketing"
        Me.chkUsingMarketing.Size = New System.Drawing.Size(300, 22)
        Me.chkUsingMarketing.TabIndex = 4
        Me.chkUsingMarketing.Text = "Market studies"
        '
        'chkUsingOther
        '
        Me.chkUsingOther.Location = New System.Drawing.Point(24, 144)
        Me.chkUsingOther.Name = "chkUsingOther"
        Me.chkUsingOther.Size = New System.Drawing.Size(300, 22)
        Me.chkUsingOther.TabIndex = 5
        Me.chkUsingOther.Text = "Other"
        '
        'tabWizard
        '
        Me.tabWizard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabWizard.Controls.Add(Me.tbpActivate)
        Me.tabWizard.Controls.Add(Me.tbpRegister)
        Me.tabWizard.Controls.Add(Me.tbpHear)
        Me.tabWizard.Controls.Add(Me.tbpActivity)
        Me.tabWizard.Controls.Add(Me.tbpJocFunction)
        Me.tabWizard.Controls.Add(Me.tbpUsing)
        Me.tabWizard.Location = New System.Drawing.Point(0, 0)
        Me.tabWizard.Name = "tabWizard"
        Me.tabWizard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabWizard.Size = New System.Drawing.Size(494, 320)
        Me.tabWizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tabWizard.TabIndex = 0
        UltraTab1.Key = "tbpActivate"
        UltraTab1.TabPage = Me.tbpActivate
        UltraTab1.Text = "Activation"
        UltraTab2.Key = "tbpRegister"
        UltraTab2.TabPage = Me.tbpRegister
        UltraTab2.Text = "Registration"
        UltraTab3.Key = "tbpHear"
        UltraTab3.TabPage = Me.tbpHear
        UltraTab3.Tag = "survey"
        UltraTab3.Text = "How did you hear about GaldaNex"
        UltraTab4.Key = "tbpActivity"
        UltraTab4.TabPage = Me.tbpActivity
        UltraTab4.Tag = "survey"
        UltraTab4.Text = "Activity"
        UltraTab5.Key = "tbpJocFunction"
        UltraTab5.TabPage = Me.tbpJocFunction
        UltraTab5.Tag = "survey"
        UltraTab5.Text = "Job function"
        UltraTab6.Key = "tbpUsing"
        UltraTab6.TabPage = Me.tbpUsing
        UltraTab6.Tag = "survey"
        UltraTab6.Text = "Use of GaldaNex"
        Me.tabWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(492, 318)
        '
        'chkSendRegistration
        '
        Me.chkSendRegistration.Location = New System.Drawing.Point(12, 326)
        Me.chkSendRegistration.Name = "chkSendRegistration"
        Me.chkSendRegistration.Size = New System.Drawing.Size(468, 22)
        Me.chkSendRegistration.TabIndex = 1
        Me.chkSendRegistration.Text = "Send my registration to the GaldaNex registration service"
        '
        'cmdPurchasing
        '
        Me.cmdPurchasing.Location = New System.Drawing.Point(12, 358)
        Me.cmdPurchasing.Name = "cmdPurchasing"
        Me.cmdPurchasing.Size = New System.Drawing.Size(90, 23)
        Me.cmdPurchasing.TabIndex = 2
        Me.cmdPurchasing.Text = "Purchase..."
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(170, 358)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(75, 23)
        Me.cmdBack.TabIndex = 3
        Me.cmdBack.Enabled = False
        Me.cmdBack.Text = "< Back"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(249, 358)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 23)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Visible = False
        Me.cmdNext.Text = "Next >"
        '
        'cmdFinish
        '
        Me.cmdFinish.Location = New System.Drawing.Point(330, 358)
        Me.cmdFinish.Name = "cmdFinish"
        Me.cmdFinish.Size = New System.Drawing.Size(75, 23)
        Me.cmdFinish.TabIndex = 5
        Me.cmdFinish.Text = "Finish"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(411, 358)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        '
        'frmRegister
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(494, 392)
        Me.Controls.Add(Me.tabWizard)
        Me.Controls.Add(Me.chkSendRegistration)
        Me.Controls.Add(Me.cmdPurchasing)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdFinish)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GaldaNex Registration - Step "
        CType(Me.tabWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWizard.ResumeLayout(False)
        Me.tbpActivate.ResumeLayout(False)
        Me.tbpRegister.ResumeLayout(False)
        Me.tbpHear.ResumeLayout(False)
        Me.tbpActivity.ResumeLayout(False)
        Me.tbpJocFunction.ResumeLayout(False)
        Me.tbpUsing.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
