' Stand-in for Microsoft.Reporting.WinForms.LocalReport: the report that a ReportViewer shows, its
' definition (an embedded resource of the assembly that names it), data sources and parameters.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Xml

Public Class LocalReport

    Private mResource As String
    Private mResourceAssembly As Assembly
    Private ReadOnly mParameters As New List(Of ReportParameter)

    Public ReadOnly Property DataSources As New List(Of ReportDataSource)

    ''' <summary>The name of the report definition (.rdlc) among the setting assembly's resources.</summary>
    Public Property ReportEmbeddedResource As String
        Get
            Return mResource
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)>
        Set(ByVal value As String)
            mResource = value
            mResourceAssembly = Assembly.GetCallingAssembly()
        End Set
    End Property

    ''' <summary>Sets the given parameters, each replacing a value set before under its name.</summary>
    Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
        For Each p As ReportParameter In parameters
            mParameters.RemoveAll(Function(q) String.Equals(q.Name, p.Name, StringComparison.OrdinalIgnoreCase))
            mParameters.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' The report as text: its name, parameters and each data source's rows. Throws when the
    ''' definition is not among the resources or is not XML.
    ''' </summary>
    Friend Function Render() As String
        Dim definition As New XmlDocument
        Using s As Stream = If(mResource = "" OrElse mResourceAssembly Is Nothing, Nothing, mResourceAssembly.GetManifestResourceStream(mResource))
            If s Is Nothing Then
                Throw New FileNotFoundException("The report definition '" & mResource & "' is not an embedded resource of " &
                    If(mResourceAssembly Is Nothing, "any assembly", mResourceAssembly.GetName().Name) & ".", mResource)
            End If
            definition.Load(s)
        End Using

        Dim text As New StringBuilder
        text.AppendLine(mResource).AppendLine()
        For Each p As ReportParameter In mParameters
            text.AppendLine(p.Name & " = " & p.Value)
        Next
        For Each ds As ReportDataSource In DataSources
            text.AppendLine().AppendLine("[" & ds.Name & "]")
            Dim table As DataTable = TryCast(ds.Value, DataTable)
            If table Is Nothing Then Continue For
            Dim cells As New List(Of String())
            cells.Add((From c As DataColumn In table.Columns Select c.ColumnName).ToArray())
            For Each r As DataRow In table.Rows
                If r.RowState <> DataRowState.Deleted Then cells.Add((From v In r.ItemArray Select Convert.ToString(v)).ToArray())
            Next
            AppendColumns(text, cells)
        Next
        Return text.ToString()
    End Function

    ''' <summary>Appends rows of cells, each column as wide as its widest cell.</summary>
    Private Shared Sub AppendColumns(ByVal text As StringBuilder, ByVal cells As List(Of String()))
        Dim widths(cells(0).Length - 1) As Integer
        For Each row As String() In cells
            For i As Integer = 0 To row.Length - 1
                widths(i) = Math.Max(widths(i), row(i).Length)
            Next
        Next
        For Each row As String() In cells
            text.AppendLine(String.Join(" | ", row.Select(Function(c, i) c.PadRight(widths(i)))).TrimEnd())
        Next
    End Sub

End Class
