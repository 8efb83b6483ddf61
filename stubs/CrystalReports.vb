' Stand-in for the Crystal Reports runtime, a report renderer that no package registry here serves.
' It renders no report design: ReportDocument keeps the data set that the program hands it, and
' CrystalReportViewer shows the rows of that data set's first table in a read-only grid.

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public Property DataSource As DataSet

        Public Sub Load(ByVal filename As String)
            If Not System.IO.File.Exists(filename) Then
                Throw New System.IO.FileNotFoundException("Load report failed.", filename)
            End If
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            DataSource = dataSet
        End Sub
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private Source As Object

        Public Sub New()
            Controls.Add(Grid)
        End Sub

        Public Property ReportSource As Object
            Get
                Return Source
            End Get
            Set(ByVal value As Object)
                Source = value
                Dim data As DataSet = CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
                If data IsNot Nothing AndAlso data.Tables.Count > 0 Then Grid.DataSource = data.Tables(0)
            End Set
        End Property
    End Class
End Namespace
