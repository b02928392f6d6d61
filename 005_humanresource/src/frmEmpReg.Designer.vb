Partial Class frmEmpReg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbTitle = New System.Windows.Forms.Label
        Me.Grb1 = New System.Windows.Forms.GroupBox
        Me.cmdList = New System.Windows.Forms.Button
        Me.cmdSaved = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtDepartment = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmdFam = New System.Windows.Forms.Button
        Me.cmdExp = New System.Windows.Forms.Button
        Me.cmdEdu = New System.Windows.Forms.Button
        Me.txtPOI = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkMarital = New System.Windows.Forms.CheckBox
        Me.txtDOI = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCard = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtReligion = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtParty = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtNational = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPOB = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDOB = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtProvince = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDistrict = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtWard = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPermanent = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtResident = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSalary = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtWork = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHire = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkGender = New System.Windows.Forms.CheckBox
        Me.txtLName = New System.Windows.Forms.TextBox
        Me.lbLName = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lbFName = New System.Windows.Forms.Label
        Me.lbID = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.grbEdu = New System.Windows.Forms.GroupBox
        Me.txtGrade = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDiploma = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtMode = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtUniversity = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.dgEEF = New System.Windows.Forms.DataGrid
        Me.grbFam = New System.Windows.Forms.GroupBox
        Me.txtCareer = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtAge = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtRelation = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtFullname = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.grbExp = New System.Windows.Forms.GroupBox
        Me.txtoldSalary = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtOldDepartment = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtExpTo = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtExpFrom = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtOldPosition = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Grb2 = New System.Windows.Forms.GroupBox
        Me.cmdExperience = New System.Windows.Forms.Button
        Me.cmdEducation = New System.Windows.Forms.Button
        Me.cbDept = New System.Windows.Forms.ComboBox
        Me.lbDept = New System.Windows.Forms.Label
        Me.dgView = New System.Windows.Forms.DataGrid
        Me.cmdDetail = New System.Windows.Forms.Button
        Me.cmdNew1 = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.txtCompanyAddress = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtRelationAddress = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Grb1.SuspendLayout()
        Me.grbEdu.SuspendLayout()
        CType(Me.dgEEF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFam.SuspendLayout()
        Me.grbExp.SuspendLayout()
        Me.Grb2.SuspendLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitle.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbTitle.Location = New System.Drawing.Point(8, 16)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(248, 24)
        Me.lbTitle.TabIndex = 3
        Me.lbTitle.Text = "Employees Management"
        '
        'Grb1
        '
        Me.Grb1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdList, Me.cmdSaved, Me.cmdAdd, Me.cmdRemove, Me.txtPosition, Me.Label20, Me.txtDepartment, Me.Label22, Me.cmdFam, Me.cmdExp, Me.cmdEdu, Me.txtPOI, Me.Label16, Me.chkMarital, Me.txtDOI, Me.Label17, Me.txtCard, Me.Label18, Me.txtReligion, Me.Label19, Me.txtParty, Me.Label21, Me.txtNational, Me.Label10, Me.txtPOB, Me.Label11, Me.txtDOB, Me.Label12, Me.txtTel, Me.Label13, Me.txtEmail, Me.Label14, Me.txtProvince, Me.Label15, Me.txtCity, Me.Label9, Me.txtDistrict, Me.Label8, Me.txtWard, Me.Label7, Me.txtPermanent, Me.Label6, Me.txtResident, Me.Label5, Me.txtSalary, Me.Label4, Me.txtWork, Me.Label3, Me.txtType, Me.Label2, Me.txtHire, Me.Label1, Me.chkGender, Me.txtLName, Me.lbLName, Me.txtFName, Me.txtID, Me.lbFName, Me.lbID, Me.cmdSave, Me.cmdNew, Me.cmdBack, Me.grbEdu, Me.dgEEF, Me.grbFam, Me.grbExp})
        Me.Grb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Grb1.Location = New System.Drawing.Point(8, 40)
        Me.Grb1.Name = "Grb1"
        Me.Grb1.Size = New System.Drawing.Size(784, 456)
        Me.Grb1.TabIndex = 4
        Me.Grb1.TabStop = False
        '
        'cmdList
        '
        Me.cmdList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdList.Location = New System.Drawing.Point(528, 424)
        Me.cmdList.Name = "cmdList"
        Me.cmdList.Size = New System.Drawing.Size(64, 24)
        Me.cmdList.TabIndex = 72
        Me.cmdList.Text = "&List"
        '
        'cmdSaved
        '
        Me.cmdSaved.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaved.Location = New System.Drawing.Point(456, 424)
        Me.cmdSaved.Name = "cmdSaved"
        Me.cmdSaved.Size = New System.Drawing.Size(64, 24)
        Me.cmdSaved.TabIndex = 67
        Me.cmdSaved.Text = "&Save"
        '
        'cmdAdd
        '
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(384, 424)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(64, 24)
        Me.cmdAdd.TabIndex = 66
        Me.cmdAdd.Text = "&Add"
        '
        'cmdRemove
        '
        Me.cmdRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRemove.Location = New System.Drawing.Point(600, 424)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(64, 24)
        Me.cmdRemove.TabIndex = 68
        Me.cmdRemove.Text = "&Remove"
        '
        'txtPosition
        '
        Me.txtPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPosition.Location = New System.Drawing.Point(544, 224)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(120, 20)
        Me.txtPosition.TabIndex = 65
        Me.txtPosition.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(464, 224)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Position  Held"
        '
        'txtDepartment
        '
        Me.txtDepartment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDepartment.Location = New System.Drawing.Point(328, 224)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(120, 20)
        Me.txtDepartment.TabIndex = 63
        Me.txtDepartment.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(248, 224)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Department"
        '
        'cmdFam
        '
        Me.cmdFam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFam.Location = New System.Drawing.Point(528, 256)
        Me.cmdFam.Name = "cmdFam"
        Me.cmdFam.Size = New System.Drawing.Size(136, 24)
        Me.cmdFam.TabIndex = 61
        Me.cmdFam.Text = "&Family Relation"
        Me.cmdFam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'cmdExp
        '
        Me.cmdExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExp.Location = New System.Drawing.Point(392, 256)
        Me.cmdExp.Name = "cmdExp"
        Me.cmdExp.Size = New System.Drawing.Size(128, 24)
        Me.cmdExp.TabIndex = 60
        Me.cmdExp.Text = "&Working Experience"
        Me.cmdExp.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'cmdEdu
        '
        Me.cmdEdu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdu.Location = New System.Drawing.Point(248, 256)
        Me.cmdEdu.Name = "cmdEdu"
        Me.cmdEdu.Size = New System.Drawing.Size(136, 24)
        Me.cmdEdu.TabIndex = 59
        Me.cmdEdu.Text = "&Education Background"
        Me.cmdEdu.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'txtPOI
        '
        Me.txtPOI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPOI.Location = New System.Drawing.Point(544, 192)
        Me.txtPOI.Name = "txtPOI"
        Me.txtPOI.Size = New System.Drawing.Size(120, 20)
        Me.txtPOI.TabIndex = 57
        Me.txtPOI.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(464, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Place of Issue"
        '
        'chkMarital
        '
        Me.chkMarital.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMarital.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMarital.Location = New System.Drawing.Point(568, 56)
        Me.chkMarital.Name = "chkMarital"
        Me.chkMarital.Size = New System.Drawing.Size(96, 32)
        Me.chkMarital.TabIndex = 55
        Me.chkMarital.Text = "Martial Status"
        '
        'txtDOI
        '
        Me.txtDOI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDOI.Location = New System.Drawing.Point(544, 160)
        Me.txtDOI.Name = "txtDOI"
        Me.txtDOI.Size = New System.Drawing.Size(120, 20)
        Me.txtDOI.TabIndex = 54
        Me.txtDOI.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(464, 160)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Date of Issue"
        '
        'txtCard
        '
        Me.txtCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCard.Location = New System.Drawing.Point(544, 128)
        Me.txtCard.Name = "txtCard"
        Me.txtCard.Size = New System.Drawing.Size(120, 20)
        Me.txtCard.TabIndex = 52
        Me.txtCard.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(464, 128)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "ID Card No"
        '
        'txtReligion
        '
        Me.txtReligion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReligion.Location = New System.Drawing.Point(544, 96)
        Me.txtReligion.Name = "txtReligion"
        Me.txtReligion.Size = New System.Drawing.Size(120, 20)
        Me.txtReligion.TabIndex = 50
        Me.txtReligion.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(464, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "Religion"
        '
        'txtParty
        '
        Me.txtParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParty.Location = New System.Drawing.Point(544, 32)
        Me.txtParty.Name = "txtParty"
        Me.txtParty.Size = New System.Drawing.Size(120, 20)
        Me.txtParty.TabIndex = 46
        Me.txtParty.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(464, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Party"
        '
        'txtNational
        '
        Me.txtNational.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNational.Location = New System.Drawing.Point(328, 192)
        Me.txtNational.Name = "txtNational"
        Me.txtNational.Size = New System.Drawing.Size(120, 20)
        Me.txtNational.TabIndex = 44
        Me.txtNational.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(248, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "National"
        '
        'txtPOB
        '
        Me.txtPOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPOB.Location = New System.Drawing.Point(328, 160)
        Me.txtPOB.Name = "txtPOB"
        Me.txtPOB.Size = New System.Drawing.Size(120, 20)
        Me.txtPOB.TabIndex = 42
        Me.txtPOB.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(248, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Place of Birth"
        '
        'txtDOB
        '
        Me.txtDOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDOB.Location = New System.Drawing.Point(328, 128)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(120, 20)
        Me.txtDOB.TabIndex = 40
        Me.txtDOB.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(248, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Date of Birth"
        '
        'txtTel
        '
        Me.txtTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTel.Location = New System.Drawing.Point(328, 96)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(120, 20)
        Me.txtTel.TabIndex = 38
        Me.txtTel.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(248, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Telephone"
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Location = New System.Drawing.Point(328, 64)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(120, 20)
        Me.txtEmail.TabIndex = 36
        Me.txtEmail.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(248, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Email"
        '
        'txtProvince
        '
        Me.txtProvince.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProvince.Location = New System.Drawing.Point(328, 32)
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(120, 20)
        Me.txtProvince.TabIndex = 34
        Me.txtProvince.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(248, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Province"
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Location = New System.Drawing.Point(104, 384)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(120, 20)
        Me.txtCity.TabIndex = 32
        Me.txtCity.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "City"
        '
        'txtDistrict
        '
        Me.txtDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDistrict.Location = New System.Drawing.Point(104, 352)
        Me.txtDistrict.Name = "txtDistrict"
        Me.txtDistrict.Size = New System.Drawing.Size(120, 20)
        Me.txtDistrict.TabIndex = 30
        Me.txtDistrict.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 352)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "District"
        '
        'txtWard
        '
        Me.txtWard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWard.Location = New System.Drawing.Point(104, 320)
        Me.txtWard.Name = "txtWard"
        Me.txtWard.Size = New System.Drawing.Size(120, 20)
        Me.txtWard.TabIndex = 28
        Me.txtWard.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Ward"
        '
        'txtPermanent
        '
        Me.txtPermanent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPermanent.Location = New System.Drawing.Point(104, 288)
        Me.txtPermanent.Name = "txtPermanent"
        Me.txtPermanent.Size = New System.Drawing.Size(120, 20)
        Me.txtPermanent.TabIndex = 26
        Me.txtPermanent.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Permanent"
        '
        'txtResident
        '
        Me.txtResident.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResident.Location = New System.Drawing.Point(104, 256)
        Me.txtResident.Name = "txtResident"
        Me.txtResident.Size = New System.Drawing.Size(120, 20)
        Me.txtResident.TabIndex = 24
        Me.txtResident.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Resident"
        '
        'txtSalary
        '
        Me.txtSalary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalary.Location = New System.Drawing.Point(104, 224)
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(120, 20)
        Me.txtSalary.TabIndex = 22
        Me.txtSalary.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Ref. Salary"
        '
        'txtWork
        '
        Me.txtWork.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWork.Location = New System.Drawing.Point(104, 192)
        Me.txtWork.Name = "txtWork"
        Me.txtWork.Size = New System.Drawing.Size(120, 20)
        Me.txtWork.TabIndex = 20
        Me.txtWork.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Work at"
        '
        'txtType
        '
        Me.txtType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtType.Location = New System.Drawing.Point(104, 160)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(120, 20)
        Me.txtType.TabIndex = 18
        Me.txtType.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Work type"
        '
        'txtHire
        '
        Me.txtHire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHire.Location = New System.Drawing.Point(104, 128)
        Me.txtHire.MaxLength = 50
        Me.txtHire.Name = "txtHire"
        Me.txtHire.Size = New System.Drawing.Size(120, 20)
        Me.txtHire.TabIndex = 16
        Me.txtHire.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Date of Hire"
        '
        'chkGender
        '
        Me.chkGender.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGender.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkGender.Location = New System.Drawing.Point(464, 56)
        Me.chkGender.Name = "chkGender"
        Me.chkGender.Size = New System.Drawing.Size(88, 32)
        Me.chkGender.TabIndex = 14
        Me.chkGender.Text = "Gender"
        '
        'txtLName
        '
        Me.txtLName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLName.Location = New System.Drawing.Point(104, 96)
        Me.txtLName.MaxLength = 50
        Me.txtLName.Name = "txtLName"
        Me.txtLName.Size = New System.Drawing.Size(120, 20)
        Me.txtLName.TabIndex = 13
        Me.txtLName.Text = ""
        '
        'lbLName
        '
        Me.lbLName.Location = New System.Drawing.Point(24, 96)
        Me.lbLName.Name = "lbLName"
        Me.lbLName.Size = New System.Drawing.Size(64, 16)
        Me.lbLName.TabIndex = 12
        Me.lbLName.Text = "Last Name"
        '
        'txtFName
        '
        Me.txtFName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFName.Location = New System.Drawing.Point(104, 64)
        Me.txtFName.MaxLength = 50
        Me.txtFName.Name = "txtFName"
        Me.txtFName.Size = New System.Drawing.Size(120, 20)
        Me.txtFName.TabIndex = 11
        Me.txtFName.Text = ""
        '
        'txtID
        '
        Me.txtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(104, 32)
        Me.txtID.MaxLength = 10
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(120, 20)
        Me.txtID.TabIndex = 10
        Me.txtID.Text = ""
        '
        'lbFName
        '
        Me.lbFName.Location = New System.Drawing.Point(24, 64)
        Me.lbFName.Name = "lbFName"
        Me.lbFName.Size = New System.Drawing.Size(64, 16)
        Me.lbFName.TabIndex = 8
        Me.lbFName.Text = "First Name"
        '
        'lbID
        '
        Me.lbID.Location = New System.Drawing.Point(24, 32)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(72, 16)
        Me.lbID.TabIndex = 7
        Me.lbID.Text = "Employee ID"
        '
        'cmdSave
        '
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Location = New System.Drawing.Point(96, 424)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(56, 24)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "&Save"
        '
        'cmdNew
        '
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Location = New System.Drawing.Point(24, 424)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(56, 24)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "&New"
        '
        'cmdBack
        '
        Me.cmdBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBack.Location = New System.Drawing.Point(168, 424)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(56, 24)
        Me.cmdBack.TabIndex = 8
        Me.cmdBack.Text = "&Back"
        '
        'grbEdu
        '
        Me.grbEdu.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtGrade, Me.Label29, Me.txtSubject, Me.Label28, Me.txtDiploma, Me.Label27, Me.txtTo, Me.Label26, Me.txtFrom, Me.Label25, Me.txtMode, Me.Label24, Me.txtUniversity, Me.Label23})
        Me.grbEdu.Location = New System.Drawing.Point(248, 280)
        Me.grbEdu.Name = "grbEdu"
        Me.grbEdu.Size = New System.Drawing.Size(416, 120)
        Me.grbEdu.TabIndex = 69
        Me.grbEdu.TabStop = False
        '
        'txtGrade
        '
        Me.txtGrade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGrade.Location = New System.Drawing.Point(312, 80)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Size = New System.Drawing.Size(96, 20)
        Me.txtGrade.TabIndex = 79
        Me.txtGrade.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(248, 80)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 16)
        Me.Label29.TabIndex = 78
        Me.Label29.Text = "Grade"
        '
        'txtSubject
        '
        Me.txtSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubject.Location = New System.Drawing.Point(64, 80)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(176, 20)
        Me.txtSubject.TabIndex = 77
        Me.txtSubject.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 80)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 16)
        Me.Label28.TabIndex = 76
        Me.Label28.Text = "Subject"
        '
        'txtDiploma
        '
        Me.txtDiploma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiploma.Location = New System.Drawing.Point(312, 48)
        Me.txtDiploma.Name = "txtDiploma"
        Me.txtDiploma.Size = New System.Drawing.Size(96, 20)
        Me.txtDiploma.TabIndex = 75
        Me.txtDiploma.Text = ""
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(248, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 16)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "Diploma"
        '
        'txtTo
        '
        Me.txtTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTo.Location = New System.Drawing.Point(168, 48)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(72, 20)
        Me.txtTo.TabIndex = 73
        Me.txtTo.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(144, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 16)
        Me.Label26.TabIndex = 72
        Me.Label26.Text = "To"
        '
        'txtFrom
        '
        Me.txtFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFrom.Location = New System.Drawing.Point(64, 48)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(72, 20)
        Me.txtFrom.TabIndex = 71
        Me.txtFrom.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 70
        Me.Label25.Text = "From"
        '
        'txtMode
        '
        Me.txtMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMode.Location = New System.Drawing.Point(312, 16)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(96, 20)
        Me.txtMode.TabIndex = 69
        Me.txtMode.Text = ""
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(248, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 16)
        Me.Label24.TabIndex = 68
        Me.Label24.Text = "Mode"
        '
        'txtUniversity
        '
        Me.txtUniversity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUniversity.Location = New System.Drawing.Point(64, 16)
        Me.txtUniversity.Name = "txtUniversity"
        Me.txtUniversity.Size = New System.Drawing.Size(176, 20)
        Me.txtUniversity.TabIndex = 67
        Me.txtUniversity.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 66
        Me.Label23.Text = "University"
        '
        'dgEEF
        '
        Me.dgEEF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgEEF.DataMember = ""
        Me.dgEEF.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgEEF.Location = New System.Drawing.Point(248, 288)
        Me.dgEEF.Name = "dgEEF"
        Me.dgEEF.Size = New System.Drawing.Size(416, 112)
        Me.dgEEF.TabIndex = 58
        '
        'grbFam
        '
        Me.grbFam.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtRelationAddress, Me.Label42, Me.txtCareer, Me.Label40, Me.txtAge, Me.Label39, Me.txtRelation, Me.Label38, Me.txtFullname, Me.Label37})
        Me.grbFam.Location = New System.Drawing.Point(248, 280)
        Me.grbFam.Name = "grbFam"
        Me.grbFam.Size = New System.Drawing.Size(416, 120)
        Me.grbFam.TabIndex = 71
        Me.grbFam.TabStop = False
        '
        'txtCareer
        '
        Me.txtCareer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCareer.Location = New System.Drawing.Point(288, 64)
        Me.txtCareer.Name = "txtCareer"
        Me.txtCareer.Size = New System.Drawing.Size(120, 20)
        Me.txtCareer.TabIndex = 71
        Me.txtCareer.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(208, 64)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "Professional"
        '
        'txtAge
        '
        Me.txtAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAge.Location = New System.Drawing.Point(80, 64)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(72, 20)
        Me.txtAge.TabIndex = 69
        Me.txtAge.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 68
        Me.Label39.Text = "Age"
        '
        'txtRelation
        '
        Me.txtRelation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelation.Location = New System.Drawing.Point(288, 16)
        Me.txtRelation.Name = "txtRelation"
        Me.txtRelation.Size = New System.Drawing.Size(120, 20)
        Me.txtRelation.TabIndex = 67
        Me.txtRelation.Text = ""
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(232, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 16)
        Me.Label38.TabIndex = 66
        Me.Label38.Text = "Relation"
        '
        'txtFullname
        '
        Me.txtFullname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFullname.Location = New System.Drawing.Point(80, 16)
        Me.txtFullname.Name = "txtFullname"
        Me.txtFullname.Size = New System.Drawing.Size(152, 20)
        Me.txtFullname.TabIndex = 65
        Me.txtFullname.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 64
        Me.Label37.Text = "Full name"
        '
        'grbExp
        '
        Me.grbExp.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtCompanyAddress, Me.Label41, Me.txtoldSalary, Me.Label30, Me.txtReason, Me.Label31, Me.txtOldDepartment, Me.Label32, Me.txtExpTo, Me.Label33, Me.txtExpFrom, Me.Label34, Me.txtOldPosition, Me.Label35, Me.txtCompany, Me.Label36})
        Me.grbExp.Location = New System.Drawing.Point(248, 280)
        Me.grbExp.Name = "grbExp"
        Me.grbExp.Size = New System.Drawing.Size(416, 120)
        Me.grbExp.TabIndex = 70
        Me.grbExp.TabStop = False
        '
        'txtoldSalary
        '
        Me.txtoldSalary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtoldSalary.Location = New System.Drawing.Point(312, 88)
        Me.txtoldSalary.Name = "txtoldSalary"
        Me.txtoldSalary.Size = New System.Drawing.Size(96, 20)
        Me.txtoldSalary.TabIndex = 93
        Me.txtoldSalary.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(248, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 16)
        Me.Label30.TabIndex = 92
        Me.Label30.Text = "Salary"
        '
        'txtReason
        '
        Me.txtReason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReason.Location = New System.Drawing.Point(64, 88)
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(176, 20)
        Me.txtReason.TabIndex = 91
        Me.txtReason.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 16)
        Me.Label31.TabIndex = 90
        Me.Label31.Text = "Reason"
        '
        'txtOldDepartment
        '
        Me.txtOldDepartment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOldDepartment.Location = New System.Drawing.Point(312, 64)
        Me.txtOldDepartment.Name = "txtOldDepartment"
        Me.txtOldDepartment.Size = New System.Drawing.Size(96, 20)
        Me.txtOldDepartment.TabIndex = 89
        Me.txtOldDepartment.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(248, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "Department"
        '
        'txtExpTo
        '
        Me.txtExpTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExpTo.Location = New System.Drawing.Point(168, 64)
        Me.txtExpTo.Name = "txtExpTo"
        Me.txtExpTo.Size = New System.Drawing.Size(72, 20)
        Me.txtExpTo.TabIndex = 87
        Me.txtExpTo.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(144, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 16)
        Me.Label33.TabIndex = 86
        Me.Label33.Text = "To"
        '
        'txtExpFrom
        '
        Me.txtExpFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExpFrom.Location = New System.Drawing.Point(64, 64)
        Me.txtExpFrom.Name = "txtExpFrom"
        Me.txtExpFrom.Size = New System.Drawing.Size(72, 20)
        Me.txtExpFrom.TabIndex = 85
        Me.txtExpFrom.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 16)
        Me.Label34.TabIndex = 84
        Me.Label34.Text = "From"
        '
        'txtOldPosition
        '
        Me.txtOldPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOldPosition.Location = New System.Drawing.Point(312, 16)
        Me.txtOldPosition.Name = "txtOldPosition"
        Me.txtOldPosition.Size = New System.Drawing.Size(96, 20)
        Me.txtOldPosition.TabIndex = 83
        Me.txtOldPosition.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(248, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 16)
        Me.Label35.TabIndex = 82
        Me.Label35.Text = "Position"
        '
        'txtCompany
        '
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompany.Location = New System.Drawing.Point(64, 16)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(176, 20)
        Me.txtCompany.TabIndex = 81
        Me.txtCompany.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 16)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "Company"
        '
        'Grb2
        '
        Me.Grb2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdExperience, Me.cmdEducation, Me.cbDept, Me.lbDept, Me.dgView, Me.cmdDetail, Me.cmdNew1, Me.cmdDelete, Me.cmdClose})
        Me.Grb2.Location = New System.Drawing.Point(8, 40)
        Me.Grb2.Name = "Grb2"
        Me.Grb2.Size = New System.Drawing.Size(784, 456)
        Me.Grb2.TabIndex = 5
        Me.Grb2.TabStop = False
        '
        'cmdExperience
        '
        Me.cmdExperience.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExperience.Location = New System.Drawing.Point(232, 416)
        Me.cmdExperience.Name = "cmdExperience"
        Me.cmdExperience.Size = New System.Drawing.Size(72, 24)
        Me.cmdExperience.TabIndex = 19
        Me.cmdExperience.Text = "&Experience"
        '
        'cmdEducation
        '
        Me.cmdEducation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEducation.Location = New System.Drawing.Point(152, 416)
        Me.cmdEducation.Name = "cmdEducation"
        Me.cmdEducation.Size = New System.Drawing.Size(72, 24)
        Me.cmdEducation.TabIndex = 18
        Me.cmdEducation.Text = "&Education"
        '
        'cbDept
        '
        Me.cbDept.Location = New System.Drawing.Point(680, 16)
        Me.cbDept.Name = "cbDept"
        Me.cbDept.Size = New System.Drawing.Size(96, 21)
        Me.cbDept.Sorted = True
        Me.cbDept.TabIndex = 17
        Me.cbDept.Text = "ALL"
        '
        'lbDept
        '
        Me.lbDept.Location = New System.Drawing.Point(608, 16)
        Me.lbDept.Name = "lbDept"
        Me.lbDept.Size = New System.Drawing.Size(80, 16)
        Me.lbDept.TabIndex = 16
        Me.lbDept.Text = "Department"
        '
        'dgView
        '
        Me.dgView.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.dgView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgView.DataMember = ""
        Me.dgView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgView.Location = New System.Drawing.Point(8, 40)
        Me.dgView.Name = "dgView"
        Me.dgView.ReadOnly = True
        Me.dgView.Size = New System.Drawing.Size(768, 368)
        Me.dgView.TabIndex = 15
        '
        'cmdDetail
        '
        Me.cmdDetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDetail.Location = New System.Drawing.Point(80, 416)
        Me.cmdDetail.Name = "cmdDetail"
        Me.cmdDetail.Size = New System.Drawing.Size(64, 24)
        Me.cmdDetail.TabIndex = 13
        Me.cmdDetail.Text = "&Detail"
        '
        'cmdNew1
        '
        Me.cmdNew1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew1.Location = New System.Drawing.Point(8, 416)
        Me.cmdNew1.Name = "cmdNew1"
        Me.cmdNew1.Size = New System.Drawing.Size(64, 24)
        Me.cmdNew1.TabIndex = 12
        Me.cmdNew1.Text = "&AddNew"
        '
        'cmdDelete
        '
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(312, 416)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(64, 24)
        Me.cmdDelete.TabIndex = 9
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdClose
        '
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(712, 416)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 24)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "&Close"
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyAddress.Location = New System.Drawing.Point(64, 40)
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Size = New System.Drawing.Size(344, 20)
        Me.txtCompanyAddress.TabIndex = 95
        Me.txtCompanyAddress.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 16)
        Me.Label41.TabIndex = 94
        Me.Label41.Text = "Address"
        '
        'txtRelationAddress
        '
        Me.txtRelationAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelationAddress.Location = New System.Drawing.Point(80, 40)
        Me.txtRelationAddress.Name = "txtRelationAddress"
        Me.txtRelationAddress.Size = New System.Drawing.Size(328, 20)
        Me.txtRelationAddress.TabIndex = 73
        Me.txtRelationAddress.Text = ""
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 40)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 16)
        Me.Label42.TabIndex = 72
        Me.Label42.Text = "Address"
        '
        'frmEmpReg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(804, 533)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbTitle, Me.Grb2, Me.Grb1})
        Me.Name = "frmEmpReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Employees"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Grb1.ResumeLayout(False)
        Me.grbEdu.ResumeLayout(False)
        CType(Me.dgEEF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFam.ResumeLayout(False)
        Me.grbExp.ResumeLayout(False)
        Me.Grb2.ResumeLayout(False)
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgView As System.Windows.Forms.DataGrid
    Friend WithEvents lbDept As System.Windows.Forms.Label
    Friend WithEvents cbDept As System.Windows.Forms.ComboBox
    Friend WithEvents cmdDetail As System.Windows.Forms.Button
    Friend WithEvents cmdEducation As System.Windows.Forms.Button
    Friend WithEvents cmdNew1 As System.Windows.Forms.Button
    Friend WithEvents cmdExperience As System.Windows.Forms.Button
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lbFName As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtLName As System.Windows.Forms.TextBox
    Friend WithEvents lbLName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents dgEEF As System.Windows.Forms.DataGrid
    Friend WithEvents grbEdu As System.Windows.Forms.GroupBox
    Friend WithEvents grbExp As System.Windows.Forms.GroupBox
    Friend WithEvents Grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents grbFam As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Grb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtUniversity As System.Windows.Forms.TextBox
    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiploma As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtGrade As System.Windows.Forms.TextBox
    Friend WithEvents txtHire As System.Windows.Forms.TextBox
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtWork As System.Windows.Forms.TextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents txtPOI As System.Windows.Forms.TextBox
    Friend WithEvents txtDOI As System.Windows.Forms.TextBox
    Friend WithEvents txtCard As System.Windows.Forms.TextBox
    Friend WithEvents txtReligion As System.Windows.Forms.TextBox
    Friend WithEvents txtParty As System.Windows.Forms.TextBox
    Friend WithEvents txtNational As System.Windows.Forms.TextBox
    Friend WithEvents txtPOB As System.Windows.Forms.TextBox
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtDistrict As System.Windows.Forms.TextBox
    Friend WithEvents txtWard As System.Windows.Forms.TextBox
    Friend WithEvents txtPermanent As System.Windows.Forms.TextBox
    Friend WithEvents txtResident As System.Windows.Forms.TextBox
    Friend WithEvents txtSalary As System.Windows.Forms.TextBox
    Friend WithEvents chkGender As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtRelationAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtoldSalary As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents txtOldDepartment As System.Windows.Forms.TextBox
    Friend WithEvents txtExpTo As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtExpFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtOldPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents cmdList As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmdEdu As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmdSaved As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdExp As System.Windows.Forms.Button
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents chkMarital As System.Windows.Forms.CheckBox
    Friend WithEvents txtFullname As System.Windows.Forms.TextBox
    Friend WithEvents cmdFam As System.Windows.Forms.Button
    Friend WithEvents txtRelation As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents txtCareer As System.Windows.Forms.TextBox

End Class
