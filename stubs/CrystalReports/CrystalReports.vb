' Stand-in for the Crystal Reports runtime, which can't be had on this machine. The report
' layouts (.rpt) are not part of the project: ReportDocument only keeps the layout's name and the
' data handed to it, and the viewer shows that data as a read-only table.

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Implements IDisposable

        Private mstrFileName As String = ""
        Private mobjData As DataTable

        Public ReadOnly Property FileName As String
            Get
                Return mstrFileName
            End Get
        End Property

        ''' <summary>The data the report shows: the first table of a DataSet, or the DataTable.</summary>
        Public ReadOnly Property Data As DataTable
            Get
                Return mobjData
            End Get
        End Property

        Public Sub Load(ByVal filename As String)
            mstrFileName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            mobjData = dataSet.Tables(0)
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            mobjData = dataTable
        End Sub

        Public Sub Close()
            mobjData = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.DataGridView

        Private mobjReportSource As Object

        Public Sub New()
            Me.ReadOnly = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
        End Sub

        Public Property ActiveViewIndex As Integer = -1
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Property ReportSource As Object
            Get
                Return mobjReportSource
            End Get
            Set(value As Object)
                mobjReportSource = value
                Dim objDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                DataSource = If(objDocument Is Nothing, Nothing, objDocument.Data)
            End Set
        End Property
    End Class
End Namespace
