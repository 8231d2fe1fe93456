' Stand-in for Crystal Reports (CrystalDecisions.*), which can't be had here. Crystal's engine and viewer are a
' renderer and are not rebuilt: a report keeps what the program gives it (the DataTable of SetDataSource, the values
' of SetParameterValue by name, without regard to case, or by position), and CrystalReportViewer shows the report's
' name, its parameter values and its rows in a read-only grid. No .rpt layout is read.
Imports System.ComponentModel

Namespace CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly m_Definition As New ReportDefinition
        Private ReadOnly m_Data As New DataDefinition

        ''' <summary>The rows given by SetDataSource, or Nothing.</summary>
        Public ReadOnly Property DataSource As DataTable

        ''' <summary>Parameter values set by name (the key keeps the case of its first setting).</summary>
        Public ReadOnly Property ParameterValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Parameter values set by position.</summary>
        Public ReadOnly Property ParameterValuesByIndex As New SortedDictionary(Of Integer, Object)

        Public Overridable Property ResourceName As String = ""

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return m_Definition
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return m_Data
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            _DataSource = dataTable
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            ParameterValues(name) = val
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal val As Object)
            ParameterValuesByIndex(index) = val
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Private ReadOnly m_Items As New Dictionary(Of Integer, Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If Not m_Items.ContainsKey(index) Then m_Items(index) = New Section
                Return m_Items(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    Public Class ParameterFieldDefinitions
        Private ReadOnly m_Items As New Dictionary(Of Integer, ParameterFieldDefinition)
        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                If Not m_Items.ContainsKey(index) Then m_Items(index) = New ParameterFieldDefinition
                Return m_Items(index)
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField
    End Class

End Namespace

Namespace [Shared]
    Public Interface IParameterField
    End Interface

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class
End Namespace

Namespace Windows.Forms

    ''' <summary>Shows the report it is given: its name and parameter values above its rows.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private m_Source As Object
        Public ReadOnly Heading As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                       .AllowUserToDeleteRows = False}

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Heading)
        End Sub

        Public Property ReportSource As Object
            Get
                Return m_Source
            End Get
            Set(ByVal value As Object)
                m_Source = value
                Dim rpt = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If rpt Is Nothing Then
                    Heading.Text = ""
                    Grid.DataSource = Nothing
                    Return
                End If
                Dim text As New System.Text.StringBuilder(rpt.GetType().Name)
                For Each p In rpt.ParameterValuesByIndex
                    text.AppendLine().Append("[" & p.Key & "] " & Convert.ToString(p.Value))
                Next
                For Each p In rpt.ParameterValues
                    text.AppendLine().Append(p.Key & ": " & Convert.ToString(p.Value))
                Next
                Heading.Text = text.ToString()
                Grid.DataSource = rpt.DataSource
            End Set
        End Property
    End Class

End Namespace
