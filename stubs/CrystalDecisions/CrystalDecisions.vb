' Stand-in for the Crystal Reports engine and viewer: a renderer that can't be had here.
' It keeps only the types and members that ObteRio uses. A report holds the table handed to
' SetDataSource and five sections of fixed height; no .rpt file is read or written. The viewer
' shows the rows of that table, read-only, each time its ReportSource is set.
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
        Public Property Height As Integer
    End Class

    Public Class Sections
        Private ReadOnly m_Sections As New List(Of Section)
        Friend Sub New(ByVal ParamArray heights() As Integer)
            For Each h As Integer In heights
                m_Sections.Add(New Section With {.Height = h})
            Next
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return m_Sections(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        ' Report header, page header, details, report footer and page footer, in twips.
        Public ReadOnly Property Sections As New Sections(1440, 1080, 300, 720, 480)
    End Class

    Public Class PrintOptions
        ' An A4 page less its margins, in twips.
        Public ReadOnly Property PageContentHeight As Integer = 15120
    End Class

    Public Class ReportDocument
        Inherits Component
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions
        Private m_Table As DataTable

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            m_Table = If(dataSet.Tables.Count > 0, dataSet.Tables(0), Nothing)
        End Sub

        Friend ReadOnly Property Table As DataTable
            Get
                Return m_Table
            End Get
        End Property
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly m_Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Private m_Source As Object

        Public Sub New()
            Controls.Add(m_Grid)
        End Sub

        Public Property ReportSource As Object
            Get
                Return m_Source
            End Get
            Set(ByVal value As Object)
                m_Source = value
                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                m_Grid.DataSource = If(report Is Nothing, Nothing, report.Table)
            End Set
        End Property

        Public Property DisplayGroupTree As Boolean = True
        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ZoomLevel As Integer = 100

        Public Sub Zoom(ByVal zoomFactor As Integer)
            ZoomLevel = zoomFactor
        End Sub
    End Class
End Namespace
