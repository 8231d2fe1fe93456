''' <summary>
''' Wraps the embedded report Trial_Balance.rpt as a typed report class and exposes its five
''' sections and eight parameter fields through properties that look them up by position.
''' ResourceName is fixed, so the engine always loads the same embedded report. Each property reads
''' the live ReportDefinition or DataDefinition on every access instead of holding its own
''' reference. Callers reach the region, unit, date range, three heading and Parameter_OpenBal
''' fields through these properties to give the report its parameter values.
''' </summary>
Public Class Trial_Balance
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter discards any value, so assigning a different resource name cannot point this
    ''' class at another report file.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Trial_Balance.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property from the designer's property grid, and Hidden stops the
    ''' designer from writing it into generated code. Sections are taken by zero-based position, so
    ''' Section1 is Sections(0) and Section5 is Sections(4), and a report with fewer than five
    ''' sections makes the higher properties throw on access.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    ''' <summary>
    ''' Parameters are also fetched by position in DataDefinition.ParameterFields, from index 0 for
    ''' Parameter_RegionName to 7 for Parameter_OpenBal. The mapping holds only while the report
    ''' keeps its parameters in this order, and reordering them in the report would bind each
    ''' property to a different field without any error.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RegionName() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(0))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_UnitName() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(1))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(2))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(3))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Heading1() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(4))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Heading2() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(5))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Heading3() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(6))
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OpenBal() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_OpenBal is the last of the eight, at index 7, so the report must define at
            ' least eight parameters for it to resolve.
            Return (Me.DataDefinition.ParameterFields(7))
        End Get
    End Property
End Class
