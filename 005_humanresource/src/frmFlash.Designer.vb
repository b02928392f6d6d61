Partial Class frmFlash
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

    Friend WithEvents lkRec As System.Windows.Forms.LinkLabel
    Friend WithEvents lbRelease As System.Windows.Forms.Label
    Friend WithEvents lbCopyright As System.Windows.Forms.Label
    Friend WithEvents lkInt As System.Windows.Forms.LinkLabel
    Friend WithEvents lbTitle As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbTitle = New System.Windows.Forms.Label
        Me.lbRelease = New System.Windows.Forms.Label
        Me.lbCopyright = New System.Windows.Forms.Label
        Me.lkInt = New System.Windows.Forms.LinkLabel
        Me.lkRec = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitle.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbTitle.Location = New System.Drawing.Point(40, 32)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(320, 72)
        Me.lbTitle.TabIndex = 0
        Me.lbTitle.Text = "Human Resource Systems"
        Me.lbTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbRelease
        '
        Me.lbRelease.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRelease.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbRelease.Location = New System.Drawing.Point(152, 112)
        Me.lbRelease.Name = "lbRelease"
        Me.lbRelease.Size = New System.Drawing.Size(88, 32)
        Me.lbRelease.TabIndex = 1
        Me.lbRelease.Text = "for Windows Release 1.1"
        Me.lbRelease.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbCopyright
        '
        Me.lbCopyright.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCopyright.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbCopyright.Location = New System.Drawing.Point(176, 232)
        Me.lbCopyright.Name = "lbCopyright"
        Me.lbCopyright.Size = New System.Drawing.Size(200, 32)
        Me.lbCopyright.TabIndex = 2
        Me.lbCopyright.Text = "Designed by Northwind Labs Inc. Copyright 2000-2002"
        Me.lbCopyright.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lkInt
        '
        Me.lkInt.Location = New System.Drawing.Point(200, 192)
        Me.lkInt.Name = "lkInt"
        Me.lkInt.Size = New System.Drawing.Size(176, 16)
        Me.lkInt.TabIndex = 3
        Me.lkInt.TabStop = True
        Me.lkInt.Text = "http://www.northwindlabs.example"
        Me.lkInt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lkRec
        '
        Me.lkRec.Location = New System.Drawing.Point(200, 208)
        Me.lkRec.Name = "lkRec"
        Me.lkRec.Size = New System.Drawing.Size(176, 16)
        Me.lkRec.TabIndex = 4
        Me.lkRec.TabStop = True
        Me.lkRec.Text = "http://www.jobboard.example"
        Me.lkRec.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmFlash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(408, 273)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lkRec, Me.lkInt, Me.lbCopyright, Me.lbRelease, Me.lbTitle})
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFlash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
