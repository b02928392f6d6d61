''' <summary>
''' Empty form with only its title set, reserved for employee leave.
''' </summary>
Public Class frmEmpLeave

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
