' Stands in for Crystal Reports (report engine and WinForms viewer). No .rpt is read or rendered:
' a ReportDocument keeps the report's name and data set, and the viewer shows each data table in a grid.
Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Friend FileName As String
        Friend Data As DataSet
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ''' <summary>
        ''' Load only keeps the path, with backslashes turned into slashes, and opens no file. A
        ''' path to a missing .rpt raises nothing here, unlike Crystal Reports, whose Load fails on
        ''' it.
        ''' </summary>
        Public Sub Load(fileName As String)
            Me.FileName = fileName.Replace("\"c, "/"c)
        End Sub

        Public Sub SetDataSource(ds As DataSet)
            Data = ds
        End Sub

        Public Sub Close()
            FileName = Nothing
            Data = Nothing
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    ' Without an .rpt a report has no objects or sections.
    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportObjects
        Inherits List(Of ReportObject)
    End Class

    Public MustInherit Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
    End Class

    Public Class FieldObject
        Inherits ReportObject
    End Class

    Public Class PictureObject
        Inherits ReportObject
        Public Property Width As Integer
        Public Property Height As Integer
    End Class

    Public Class Section
    End Class
End Namespace

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly title As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private source As Object
        Public Property ActiveViewIndex As Integer
        Public Property CachedPageNumberPerDoc As Integer
        Public Property EnableDrillDown As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowPageNavigateButtons As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            Controls.Add(tabs)
            Controls.Add(title)
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                RefreshReport()
            End Set
        End Property

        ' The grids have no pages to zoom (and Mono's grid ignores a larger font), so Zoom changes nothing.
        Public Sub Zoom(percent As Integer)
        End Sub

        Public Sub RefreshReport()
            Dim doc As CrystalReports.Engine.ReportDocument = TryCast(source, CrystalReports.Engine.ReportDocument)
            tabs.TabPages.Clear()
            title.Text = If(doc Is Nothing, "", IO.Path.GetFileNameWithoutExtension(doc.FileName))
            If doc Is Nothing OrElse doc.Data Is Nothing Then Return
            For Each t As DataTable In doc.Data.Tables
                Dim page As New TabPage(t.TableName)
                page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = t, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False})
                tabs.TabPages.Add(page)
            Next
        End Sub
    End Class
End Namespace
