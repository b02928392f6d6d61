' Binds the embedded SD-style layout AD.rpt to a typed Crystal Reports document and exposes its
' five sections as named properties, so callers need not index ReportDefinition.Sections
' themselves. CachedAD builds instances of this class when the report engine asks for a fresh
' document.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.ComponentModel

Public Class AD
	Inherits ReportClass
	
	
	''' <summary>
	''' Crystal loads the report layout from the embedded resource with this name; assignments are
	''' ignored, so the class stays bound to AD.rpt.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
            Return "AD.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
	End Property
	
	
	''' <summary>
	''' Section1 through Section5 map to indexes 0 through 4 in layout order, and each getter
	''' indexes the loaded definition, so a layout with fewer sections makes the matching getter
	''' fail.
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
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	 Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(4)
		End Get
	End Property
	
End Class
