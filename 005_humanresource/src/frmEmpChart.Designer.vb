Partial Class frmEmpChart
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
    Friend WithEvents MSChart As AxMSChart20Lib.AxMSChart
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmpChart))
        Me.MSChart = New AxMSChart20Lib.AxMSChart
        CType(Me.MSChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MSChart
        '
        Me.MSChart.DataSource = Nothing
        Me.MSChart.Location = New System.Drawing.Point(16, 16)
        Me.MSChart.Name = "MSChart"
        Me.MSChart.OcxState = CType(resources.GetObject("MSChart.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSChart.Size = New System.Drawing.Size(592, 280)
        Me.MSChart.TabIndex = 0
        '
        'frmEmpChart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 309)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MSChart})
        Me.Name = "frmEmpChart"
        Me.Text = "Manpower Chart"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.MSChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
