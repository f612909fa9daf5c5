' Stand-in for System.Data.OleDb with the Jet/ACE Excel provider, which Mono lacks. Being a
' module in namespace CALDAVIO, its classes are found before System.Data.OleDb both as
' OleDb.OleDbDataAdapter and, under Imports System.Data.OleDb, as plain OleDbDataAdapter.
' The workbook named by "Data Source=" is read through NPOI.

Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel

Namespace CALDAVIO

    Public Module OleDb

        Public Class OleDbConnection
            Public Property ConnectionString As String

            Public Sub New(ByVal connectionString As String)
                Me.ConnectionString = connectionString
            End Sub

            ''' <summary>
            ''' Does nothing in this stub, since Fill opens and closes the workbook itself; the real
            ''' OleDbConnection.Close closes a connection that was opened.
            ''' </summary>
            Public Sub Close()
            End Sub
        End Class

        Public Class OleDbDataAdapter
            Private ReadOnly query As String
            Private ReadOnly connectionString As String
            Public ReadOnly Property TableMappings As New DataTableMappingCollection

            Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
                query = selectCommandText
                connectionString = selectConnectionString
            End Sub

            Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
                Me.New(selectCommandText, selectConnection.ConnectionString)
            End Sub

            ' Reads the sheet named in the query's [Name$]: the first row gives the column names,
            ' each following row one DataRow. The table is "Table" unless TableMappings renames it.
            Public Function Fill(ByVal dataSet As DataSet) As Integer
                Dim builder As New DbConnectionStringBuilder
                builder.ConnectionString = connectionString
                Dim path As String = builder("Data Source")
                Dim fs As FileStream
                Try
                    fs = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Catch ex As IOException
                    Throw New InvalidOperationException("'" & path & "' is not a valid path.  Make sure that the path name is spelled correctly and that you are connected to the server on which the file resides.", ex)
                End Try
                Dim book As IWorkbook
                Try
                    book = WorkbookFactory.Create(fs)
                Catch ex As Exception
                    Throw New InvalidOperationException("External table is not in the expected format.", ex)
                Finally
                    fs.Close()
                End Try

                ' Only the sheet name is taken from the query, so its column list, WHERE clause
                ' and any other SQL are ignored and every row and column of the sheet comes back,
                ' unlike the real provider, which runs the statement.
                Dim sheetName As String = Regex.Match(query, "\[\s*'?(.*?)\$'?\s*\]").Groups(1).Value
                Dim sheet As ISheet = Nothing
                For i As Integer = 0 To book.NumberOfSheets - 1
                    If String.Equals(book.GetSheetName(i), sheetName, StringComparison.OrdinalIgnoreCase) Then sheet = book.GetSheetAt(i)
                Next
                If sheet Is Nothing Then
                    Throw New InvalidOperationException("The Microsoft Jet database engine could not find the object '" & sheetName & "$'.  Make sure the object exists and that you spell its name and the path name correctly.")
                End If

                Dim table As New DataTable("Table")
                If TableMappings.Contains("Table") Then table.TableName = TableMappings("Table").DataSetTable
                ' The first row is always taken as the header here, whatever HDR the connection
                ' string gives, whereas the real provider names columns F1, F2 and so on when
                ' HDR=No.
                Dim first As Integer = sheet.FirstRowNum
                Dim width As Integer = 0
                For r As Integer = first To sheet.LastRowNum
                    If sheet.GetRow(r) IsNot Nothing Then width = Math.Max(width, sheet.GetRow(r).LastCellNum)
                Next

                ' Values by row, then each column typed by its values: one kind gives that type,
                ' mixed kinds give Object.
                Dim rows As New List(Of Object())
                For r As Integer = first + 1 To sheet.LastRowNum
                    Dim values(width - 1) As Object
                    For c As Integer = 0 To width - 1
                        values(c) = CellValue(sheet.GetRow(r), c)
                    Next
                    rows.Add(values)
                Next
                Dim formatter As New DataFormatter
                For c As Integer = 0 To width - 1
                    Dim header As String = ""
                    If sheet.GetRow(first) IsNot Nothing Then header = formatter.FormatCellValue(sheet.GetRow(first).GetCell(c)).Replace(".", "#")
                    If header = "" Then header = "F" & (c + 1)
                    Dim kind As Type = Nothing
                    For Each values As Object() In rows
                        If values(c) Is DBNull.Value Then Continue For
                        If kind Is Nothing Then
                            kind = values(c).GetType()
                        ElseIf kind IsNot values(c).GetType() Then
                            kind = GetType(Object)
                        End If
                    Next
                    table.Columns.Add(header, If(kind, GetType(String)))
                Next
                For Each values As Object() In rows
                    table.Rows.Add(values)
                Next
                dataSet.Tables.Add(table)
                Return table.Rows.Count
            End Function

            ' Empty or error cells give DBNull; a formula gives its cached result.
            Private Function CellValue(ByVal row As IRow, ByVal column As Integer) As Object
                If row Is Nothing Then Return DBNull.Value
                Dim cell As ICell = row.GetCell(column)
                If cell Is Nothing Then Return DBNull.Value
                Dim kind As CellType = cell.CellType
                If kind = CellType.Formula Then kind = cell.CachedFormulaResultType
                Select Case kind
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                        Return cell.NumericCellValue
                    Case CellType.String
                        If cell.StringCellValue = "" Then Return DBNull.Value
                        Return cell.StringCellValue
                    Case CellType.Boolean
                        Return cell.BooleanCellValue
                    Case Else
                        Return DBNull.Value
                End Select
            End Function
        End Class

    End Module

End Namespace
