' Stand-in for the Janus GridEX Excel exporter (Janus.Windows.GridEX.Export.GridEXExporter).
' Export writes the grid's rows as an .xls workbook through NPOI: a header row of the column
' captions, then one row per grid row, numbers as numeric cells and dates as dated cells.

Imports System.ComponentModel
Imports System.IO
Imports NPOI.HSSF.UserModel

Namespace Janus.Windows.GridEX.Export

    Public Class GridEXExporter
        Inherits Component

        Public Property GridEX As Janus.Windows.GridEX.GridEX

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Export(ByVal stream As Stream)
            Dim book As New HSSFWorkbook
            Dim sheet = book.CreateSheet("Sheet1")
            Dim dateStyle = book.CreateCellStyle()
            dateStyle.DataFormat = HSSFDataFormat.GetBuiltinFormat("m/d/yy")
            Dim columns As List(Of GridEXColumn) = GridEX.RootTable.Columns.List
            Dim header = sheet.CreateRow(0)
            For c As Integer = 0 To columns.Count - 1
                header.CreateCell(c).SetCellValue(columns(c).Caption)
            Next
            For r As Integer = 0 To GridEX.RowCount - 1
                Dim cells As GridEXCellCollection = GridEX.GetRow(r).Cells
                Dim line = sheet.CreateRow(r + 1)
                For c As Integer = 0 To columns.Count - 1
                    Dim v As Object = cells(c).Value
                    If v Is Nothing OrElse IsDBNull(v) Then Continue For
                    Dim cell = line.CreateCell(c)
                    Select Case Type.GetTypeCode(v.GetType())
                        Case TypeCode.SByte To TypeCode.Decimal
                            cell.SetCellValue(CDbl(v))
                        Case TypeCode.DateTime
                            cell.SetCellValue(CDate(v))
                            cell.CellStyle = dateStyle
                        Case TypeCode.Boolean
                            cell.SetCellValue(CBool(v))
                        Case Else
                            cell.SetCellValue(v.ToString())
                    End Select
                Next
            Next
            book.Write(stream)
        End Sub
    End Class

End Namespace
