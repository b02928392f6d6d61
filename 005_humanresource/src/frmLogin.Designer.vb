Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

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
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents lbUser As System.Windows.Forms.Label
    Friend WithEvents lbPwd As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogin As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.lbUser = New System.Windows.Forms.Label()
        Me.lbPwd = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPwd = New System.Windows.Forms.TextBox()
        Me.cmdLogin = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lbMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitle.Location = New System.Drawing.Point(80, 8)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(200, 24)
        Me.lbTitle.TabIndex = 0
        Me.lbTitle.Text = "Member Login"
        '
        'lbUser
        '
        Me.lbUser.Location = New System.Drawing.Point(104, 96)
        Me.lbUser.Name = "lbUser"
        Me.lbUser.Size = New System.Drawing.Size(72, 16)
        Me.lbUser.TabIndex = 1
        Me.lbUser.Text = "User name"
        '
        'lbPwd
        '
        Me.lbPwd.Location = New System.Drawing.Point(104, 120)
        Me.lbPwd.Name = "lbPwd"
        Me.lbPwd.Size = New System.Drawing.Size(72, 16)
        Me.lbPwd.TabIndex = 2
        Me.lbPwd.Text = "Password"
        '
        'txtUser
        '
        Me.txtUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser.Location = New System.Drawing.Point(168, 96)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(96, 20)
        Me.txtUser.TabIndex = 3
        Me.txtUser.Text = ""
        '
        'txtPwd
        '
        Me.txtPwd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPwd.Location = New System.Drawing.Point(168, 120)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.Size = New System.Drawing.Size(96, 20)
        Me.txtPwd.TabIndex = 4
        Me.txtPwd.Text = ""
        '
        'cmdLogin
        '
        Me.cmdLogin.Location = New System.Drawing.Point(104, 160)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(64, 24)
        Me.cmdLogin.TabIndex = 5
        Me.cmdLogin.Text = "&Login"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(200, 160)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(64, 24)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        '
        'lbMsg
        '
        Me.lbMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbMsg.Location = New System.Drawing.Point(88, 48)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(216, 40)
        Me.lbMsg.TabIndex = 7
        Me.lbMsg.Text = "Please enter your own UserID and Password"
        '
        'frmLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 205)
        Me.Controls.Add(Me.lbMsg)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdLogin)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lbPwd)
        Me.Controls.Add(Me.lbUser)
        Me.Controls.Add(Me.lbTitle)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Member Login"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
