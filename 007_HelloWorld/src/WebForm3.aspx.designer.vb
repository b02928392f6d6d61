Partial Public Class WebForm3

    '''<summary>
    '''myCal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents myCal As Global.System.Web.UI.WebControls.Calendar
End Class
