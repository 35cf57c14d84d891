' Ties a Crystal Reports ReportClass to the embedded LDF100_T layout and exposes five of its
' sections under fixed names. ResourceName tells the engine which embedded layout to load, and
' each Section property indexes the report definition's Sections collection by position. Because
' of this, the layout must keep at least five sections in the same order for these properties to
' stay correct.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' Report class for the embedded LDF100_T.rpt layout, created by CachedLDF100_T.
''' </summary>
Public Class LDF100_T
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The name is fixed by the getter, and assignments are ignored, so setting ResourceName never
    ''' switches the layout.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "LDF100_T.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps these section properties out of the property grid, and Hidden stops
    ''' the designer from writing them into code. SectionN maps to index N minus 1.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
