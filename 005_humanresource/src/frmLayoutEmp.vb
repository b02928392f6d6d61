''' <summary>
''' Empty form with only its title set, reserved for the employee layout.
''' </summary>
Public Class frmLayoutEmp

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
