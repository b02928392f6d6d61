Option Strict On
Option Explicit On


Partial Public Class WebForm1

	'''<summary>
	'''txtInterest control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents txtInterest As System.Web.UI.WebControls.TextBox

	'''<summary>
	'''rfvYears control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents rfvYears As System.Web.UI.WebControls.RequiredFieldValidator

	'''<summary>
	'''dgValues control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents dgValues As System.Web.UI.WebControls.DataGrid

	'''<summary>
	'''lblMonthlyPayment control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents lblMonthlyPayment As System.Web.UI.WebControls.Label

	'''<summary>
	'''Label1 control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents Label1 As System.Web.UI.WebControls.Label

	'''<summary>
	'''lblTitle control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents lblTitle As System.Web.UI.WebControls.Label

	'''<summary>
	'''txtPrincipal control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents txtPrincipal As System.Web.UI.WebControls.TextBox

	'''<summary>
	'''rfvPrincipal control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents rfvPrincipal As System.Web.UI.WebControls.RequiredFieldValidator

	'''<summary>
	'''Label3 control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents Label3 As System.Web.UI.WebControls.Label

	'''<summary>
	'''btnCalculate control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents btnCalculate As System.Web.UI.WebControls.Button

	'''<summary>
	'''rfvInterest control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents rfvInterest As System.Web.UI.WebControls.RequiredFieldValidator

	'''<summary>
	'''Label2 control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents Label2 As System.Web.UI.WebControls.Label

	'''<summary>
	'''txtYears control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents txtYears As System.Web.UI.WebControls.TextBox

	'''<summary>
	'''txtSlicerAmount control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents txtSlicerAmount As System.Web.UI.WebControls.TextBox

	'''<summary>
	'''Label4 control
	'''</summary>
	'''<remarks>
	'''Auto-generated field.
	'''To modify move field declaration from designer file to code-behind file.
	'''</remarks>
	Protected WithEvents Label4 As System.Web.UI.WebControls.Label

End Class
