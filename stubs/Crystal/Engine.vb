' Stand-in for the report engine (CrystalDecisions.CrystalReports.Engine): ReportDocument, its
' ReportDefinition.ReportObjects and TextObject, as frmReportsViewer uses them. The report files are blank
' placeholders, so Load only needs the file to be there; each text object the viewer names is made on first
' use and holds its Text; SetDataSource keeps the table (or a dataset's first table) whose rows, column by
' column in order, are the report's detail lines.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument

        Private ReadOnly mDefinition As New ReportDefinition
        Private mTable As DataTable

        Public Sub Load(ByVal filename As String)
            ' The caller appends "\Reports\..." to the startup folder.
            Dim path As String = filename.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(path) Then
                Throw New IO.FileNotFoundException("Load report failed: " & filename, filename)
            End If
        End Sub

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return mDefinition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSource As Object)
            If TypeOf dataSource Is DataSet Then
                mTable = CType(dataSource, DataSet).Tables(0)
            Else
                mTable = CType(dataSource, DataTable)
            End If
        End Sub

        ' Releases the bound rows.
        Public Sub Close()
            mTable = Nothing
        End Sub

        Public Sub Dispose()
            Close()
        End Sub

        ' The bound rows, as the viewer shows them.
        Public ReadOnly Property Table() As DataTable
            Get
                Return mTable
            End Get
        End Property

    End Class

    Public Class ReportDefinition

        Private ReadOnly mObjects As New ReportObjects

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return mObjects
            End Get
        End Property

    End Class

    Public Class ReportObjects
        Inherits List(Of TextObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                Dim o As TextObject = Find(Function(t) t.Name = name)
                If o Is Nothing Then
                    o = New TextObject(name)
                    Add(o)
                End If
                Return o
            End Get
        End Property

    End Class

    Public Class TextObject

        Private ReadOnly mName As String
        Private mText As String = ""

        Public Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        Public Property Text() As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
            End Set
        End Property

    End Class

End Namespace
