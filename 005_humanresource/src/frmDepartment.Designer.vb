Partial Class frmDepartment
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
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.Grb1 = New System.Windows.Forms.GroupBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lbName = New System.Windows.Forms.Label()
        Me.lbID = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.Grb2 = New System.Windows.Forms.GroupBox()
        Me.dgView = New System.Windows.Forms.DataGrid()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdNew1 = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.DataSet11 = New humanresource.DataSet1()
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.Grb1.SuspendLayout()
        Me.Grb2.SuspendLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lbTitle.Text = "Department Management"
        '
        'Grb1
        '
        Me.Grb1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtName, Me.txtID, Me.lbName, Me.lbID, Me.cmdSave, Me.cmdNew, Me.cmdBack})
        Me.Grb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Grb1.Location = New System.Drawing.Point(8, 40)
        Me.Grb1.Name = "Grb1"
        Me.Grb1.Size = New System.Drawing.Size(232, 216)
        Me.Grb1.TabIndex = 4
        Me.Grb1.TabStop = False
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(88, 64)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(120, 20)
        Me.txtName.TabIndex = 11
        Me.txtName.Text = ""
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(88, 32)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(120, 20)
        Me.txtID.TabIndex = 10
        Me.txtID.Text = ""
        '
        'lbName
        '
        Me.lbName.Location = New System.Drawing.Point(8, 64)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(64, 16)
        Me.lbName.TabIndex = 8
        Me.lbName.Text = "Title Name"
        '
        'lbID
        '
        Me.lbID.Location = New System.Drawing.Point(8, 32)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(64, 16)
        Me.lbID.TabIndex = 7
        Me.lbID.Text = "Title ID"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(64, 184)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(48, 24)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "&Save"
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(8, 184)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(48, 24)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "&New"
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(120, 184)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(48, 24)
        Me.cmdBack.TabIndex = 8
        Me.cmdBack.Text = "&Back"
        '
        'Grb2
        '
        Me.Grb2.Controls.AddRange(New System.Windows.Forms.Control() {Me.dgView, Me.cmdUpdate, Me.cmdNew1, Me.cmdDelete, Me.cmdClose})
        Me.Grb2.Location = New System.Drawing.Point(8, 40)
        Me.Grb2.Name = "Grb2"
        Me.Grb2.Size = New System.Drawing.Size(480, 216)
        Me.Grb2.TabIndex = 5
        Me.Grb2.TabStop = False
        '
        'dgView
        '
        Me.dgView.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.dgView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgView.CaptionBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgView.DataMember = ""
        Me.dgView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgView.Location = New System.Drawing.Point(8, 16)
        Me.dgView.Name = "dgView"
        Me.dgView.Size = New System.Drawing.Size(464, 160)
        Me.dgView.TabIndex = 14
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(56, 184)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(56, 24)
        Me.cmdUpdate.TabIndex = 13
        Me.cmdUpdate.Text = "&Update"
        '
        'cmdNew1
        '
        Me.cmdNew1.Location = New System.Drawing.Point(8, 184)
        Me.cmdNew1.Name = "cmdNew1"
        Me.cmdNew1.Size = New System.Drawing.Size(40, 24)
        Me.cmdNew1.TabIndex = 12
        Me.cmdNew1.Text = "&New"
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(120, 184)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(48, 24)
        Me.cmdDelete.TabIndex = 9
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(424, 184)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(48, 24)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "&Close"
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DataSet11.Namespace = "http://www.tempuri.org/DataSet1.xsd"
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Title", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("titleId", "titleId"), New System.Data.Common.DataColumnMapping("description", "description")})})
        Me.SqlDataAdapter1.UpdateCommand = Me.SqlCommand1
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO dbo.Title(TitleID, Description) VALUES (@TitleID, @Description); SELEC" & _
        "T TitleID, Description FROM dbo.Title WHERE (TitleID = @TitleID)"
        Me.SqlInsertCommand1.Connection = Me.SqlConnection1
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TitleID", System.Data.SqlDbType.NVarChar, 10, "TitleID"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Description", System.Data.SqlDbType.NVarChar, 50, "Description"))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = gsCon
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT TitleID, Description FROM dbo.Title"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "UPDATE Title SET TitleID = @TitleID, Description = @Description WHERE (TitleID = @Original_TitleID)"
        Me.SqlCommand1.Connection = Me.SqlConnection1
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TitleID", System.Data.SqlDbType.NVarChar, 10, "TitleID"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Description", System.Data.SqlDbType.NVarChar, 50, "Description"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TitleID", System.Data.SqlDbType.NVarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TitleID", System.Data.DataRowVersion.Original, Nothing))
        '
        'frmDepartment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 273)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbTitle, Me.Grb2, Me.Grb1})
        Me.Name = "frmDepartment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Department"
        Me.Grb1.ResumeLayout(False)
        Me.Grb2.ResumeLayout(False)
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdNew1 As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents dgView As System.Windows.Forms.DataGrid
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents DataSet11 As DataSet1
    Friend WithEvents Grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents Grb1 As System.Windows.Forms.GroupBox
End Class
