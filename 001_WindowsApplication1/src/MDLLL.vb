' Connects the embedded MDLLL layout to a Crystal Reports ReportClass and names its first five
' sections. The report engine locates the layout through ResourceName, and after it loads, the
' Section properties read the sections of the report definition by zero-based position. This works
' only when the layout holds at least five sections, in the order these properties assume.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


''' <summary>
''' Report class bound to the embedded MDLLL.rpt layout.
''' </summary>
Public Class MDLLL
    Inherits ReportClass

    ''' <summary>
    ''' Adds no set-up of its own. All initialisation is left to the ReportClass base constructor,
    ''' which lets callers create the report with New.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Always returns the same literal, and the setter throws away any value assigned, so the
    ''' resource name stays constant.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "MDLLL.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The two attributes can be listed in either order with the same effect: the property is
    ''' hidden from the property grid and is never serialized by the designer.
    ''' </summary>
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), _
     Browsable(False)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), _
     Browsable(False)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), _
     Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Section5 is position 4, the last section exposed here.
    ''' </summary>
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), _
     Browsable(False)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
