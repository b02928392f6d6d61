' Binds the embedded EC.rpt layout to a typed Crystal Reports document and exposes its seven
' sections as named properties, so callers need not index ReportDefinition.Sections themselves.
' CachedEC builds instances of this class when the report engine asks for a fresh document.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.ComponentModel

Public Class EC
	Inherits ReportClass
	
	
	''' <summary>
	''' Crystal loads the report layout from the embedded resource with this name; assignments are
	''' ignored, so the class stays bound to EC.rpt.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
            Return "EC.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
	End Property
	
	
	''' <summary>
	''' Each section getter indexes the loaded definition by position, 0 through 6, and fails if the
	''' layout holds fewer sections; the attributes hide it from the property grid and designer
	''' serialization.
	''' </summary>
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(0)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(1)
		End Get
	End Property
	
	''' <summary>
	''' Names do not follow position here: Section6 is index 2 and Section7 is index 4, placed
	''' between Section2, Section3 and Section4, so reordering the layout's sections must be matched
	''' in these getters.
	''' </summary>
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(4)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Section4 and Section5 sit at the last two indexes, 5 and 6, not at 3 and 4 as their
			' names suggest.
			Return ReportDefinition.Sections(5)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(6)
		End Get
	End Property
	
End Class
