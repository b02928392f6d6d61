Option Explicit On 
Option Strict On

Imports System
Imports System.Web.UI.WebControls


''' <summary>
''' Computes a fixed monthly loan payment from principal, annual rate and years, then builds a
''' month-by-month payoff table comparing it with a larger "slicer" payment. The button click calls
''' CalculateValues only when page validation passes. CalculateValues converts the text inputs and
''' hands principal, monthly rate and payment to BuildPayoutGrid. BuildPayoutGrid fills a DataTable
''' of formatted strings and binds it to dgValues, writing the slicer amount it used back into its
''' textbox.
''' </summary>
Public Class WebForm1
	Inherits System.Web.UI.Page
#Region " Web Form Designer Generated Code "

	'This call is required by the Web Form Designer.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

	End Sub

	Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Put user code to initialize the page here

	End Sub

	Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
		If Page.IsValid Then CalculateValues()
	End Sub

	Private Sub CalculateValues()

		Dim dblP, dblMI, dblM As Double
		Dim lngY, lngN As Long

		dblP = CDbl(txtPrincipal.Text)
		dblMI = CDbl(txtInterest.Text)
		lngY = CLng(txtYears.Text)

		' The annual percent becomes a monthly fraction, so 6 becomes 6 / 1200 = 0.005.
		dblMI = dblMI / 1200
		lngN = lngY * 12
		' At a zero rate the annuity denominator would be zero, so the principal is split evenly;
		' 12000 over 10 years gives 100.
		If dblMI = 0 Then
			dblM = dblP / lngN
		Else
			' Annuity formula; 100000 at 6% for 30 years gives about 599.55.
			dblM = dblP * (dblMI / (1 - ((1 + dblMI) ^ -lngN)))
		End If

		lblMonthlyPayment.Text = "Monthly Payment: " & Format(dblM, "$#,##0.00")

		BuildPayoutGrid(dblP, dblMI, dblM)
	End Sub

	Private Sub BuildPayoutGrid(ByVal dblP As Double, ByVal dblMI As Double, ByVal dblM As Double)

		Dim dblSlicer As Double
		Dim dblInterest As Double
		Dim dblNewInterest As Double
		Dim dblOriginalBalance As Double
		Dim dtmDate As Date
		Dim objDT As DataTable
		Dim objDR As DataRow

		dblSlicer = CDbl(txtSlicerAmount.Text)

		' A zero slicer defaults to the payment plus a twelfth, so 1200 becomes 1300, about one
		' extra payment a year.
		If dblSlicer = 0 Then
			dblSlicer = dblM + (dblM / 12)
		End If

		txtSlicerAmount.Text = CStr(dblSlicer)

		dblOriginalBalance = dblP

		dtmDate = Now()

		objDT = New DataTable

		objDT.Columns.Add(New DataColumn("Month/Year", GetType(String)))
		objDT.Columns.Add(New DataColumn("Loan Amount", GetType(String)))
		objDT.Columns.Add(New DataColumn("Original Payment", GetType(String)))
		objDT.Columns.Add(New DataColumn("Interest Paid", GetType(String)))
		objDT.Columns.Add(New DataColumn("Principal Paid", GetType(String)))
		objDT.Columns.Add(New DataColumn("Balance Amount", GetType(String)))
		objDT.Columns.Add(New DataColumn("New Payment", GetType(String)))
		objDT.Columns.Add(New DataColumn("New Principal Paid", GetType(String)))
		objDT.Columns.Add(New DataColumn("New Balance Amount", GetType(String)))



		' The loop stops only when the regular balance reaches zero. Each row is filled before
		' both balances shrink, so column 1 shows the balance before that month's payment. The
		' slicer columns switch to PAID IN FULL once their own balance goes negative.
		While (dblP > 0)
			objDR = objDT.NewRow()
			objDR(0) = MonthName(Month(dtmDate)) & ", " & CStr(Year(dtmDate))
			objDR(1) = Format(dblP, "$#,##0.00")
			objDR(2) = Format(dblM, "$#,##0.00")
			dblInterest = (dblP * dblMI)
			dblNewInterest = (dblOriginalBalance * dblMI)
			objDR(3) = Format(dblInterest, "$#,##0.00")
			objDR(4) = Format(dblM - dblInterest, "$#,##0.00")
			objDR(5) = Format(dblP - (dblM - dblInterest), "$#,##0.00")
			If (dblOriginalBalance >= 0) Then
				objDR(6) = Format(dblSlicer, "$#,##0.00")
				objDR(7) = Format(dblSlicer - dblNewInterest, "$#,##0.00")
				objDR(8) = Format(dblOriginalBalance - (dblSlicer - dblNewInterest), "$#,##0.00")
			Else
				objDR(6) = "PAID"
				objDR(7) = "IN"
				objDR(8) = "FULL"
			End If
			objDT.Rows.Add(objDR)
			dtmDate = DateAdd(DateInterval.Month, 1, dtmDate)
			dblP = dblP - (dblM - dblInterest)
			dblOriginalBalance = dblOriginalBalance - (dblSlicer - dblNewInterest)
		End While

		With dgValues
			.Visible = True
			.DataSource = New DataView(objDT)
			.DataBind()
		End With
	End Sub
End Class
