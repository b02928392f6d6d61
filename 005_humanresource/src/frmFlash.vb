Option Strict Off
Option Explicit On 
Public Class frmFlash

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmFlash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fires before the form is first shown, so startup runs first.
        Main()
    End Sub

End Class
