Option Strict On

' Stand-in for the report viewer (Microsoft.Reporting.WinForms: ReportViewer, LocalReport,
' ReportDataSource, ReportParameter), a renderer that is not rebuilt here. It is compiled into both
' programs off Windows only and declares only the members the programs call. RefreshReport looks up
' the report definition named by ReportEmbeddedResource among the program's embedded resources, as
' the real viewer needs it, and shows the rows of the data source in a grid, limited to the fields
' the report's table shows, with the parameters (the date and the wholesaler names) above it.

Imports System.Text.RegularExpressions

Namespace Global.Microsoft.Reporting.WinForms

    Friend Class ReportViewer
        Inherits Control

        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .Height = 44}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
            .AutoGenerateColumns = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub New()
            Controls.Add(grid)
            Controls.Add(header)
        End Sub

        ''' <summary>Loads the report and shows it; a fault is shown in the viewer, as the real one does.</summary>
        Public Sub RefreshReport()
            grid.DataSource = Nothing
            grid.Columns.Clear()
            Dim definition As String
            Try
                definition = LocalReport.LoadDefinition()
            Catch ex As Exception
                header.Text = "An error occurred during local report processing." & vbCrLf & ex.Message
                Return
            End Try
            Dim lines As New List(Of String)
            For Each p As ReportParameter In LocalReport.Parameters
                lines.Add(p.Name & ": " & String.Join(", ", p.Values))
            Next
            header.Text = String.Join("    ", lines)
            Dim source As ReportDataSource = Nothing
            For Each ds As ReportDataSource In LocalReport.DataSources
                If Regex.IsMatch(definition, "<DataSetName>" & Regex.Escape(ds.Name) & "</DataSetName>") Then source = ds
            Next
            If source Is Nothing Then
                header.Text = "A data source instance has not been supplied for the report's data set."
                Return
            End If
            ' Only the fields the report's table shows, in its order.
            For Each m As Match In Regex.Matches(definition, "<Value>=Fields!(\w+)\.Value</Value>")
                Dim field As String = m.Groups(1).Value
                If Not grid.Columns.Contains(field) Then grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = field, .HeaderText = field, .DataPropertyName = field})
            Next
            grid.DataSource = source.Value
        End Sub
    End Class

    Friend Class LocalReport
        Private ReadOnly resourceAssembly As System.Reflection.Assembly = GetType(LocalReport).Assembly

        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameters
                Me.Parameters.RemoveAll(Function(q) q.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub

        ''' <summary>The report definition embedded in the program; a parameter set that it does not declare is a fault.</summary>
        Friend Function LoadDefinition() As String
            Dim stream As System.IO.Stream = If(ReportEmbeddedResource Is Nothing, Nothing, resourceAssembly.GetManifestResourceStream(ReportEmbeddedResource))
            If stream Is Nothing Then Throw New InvalidOperationException("The report definition for report '" & ReportEmbeddedResource & "' has not been specified.")
            Dim definition As String
            Using reader As New System.IO.StreamReader(stream)
                definition = reader.ReadToEnd()
            End Using
            For Each p As ReportParameter In Parameters
                If Not definition.Contains("<ReportParameter Name=""" & p.Name & """>") Then
                    Throw New InvalidOperationException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
            Next
            Return definition
        End Function
    End Class

    Friend Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Friend Class ReportParameter
        Public ReadOnly Property Name As String
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

End Namespace
