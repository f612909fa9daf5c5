' Stand-in for Microsoft.Office.Interop.Excel (the Excel host program), as frmBaophu uses it.
' Excel is not rebuilt: Workbooks.Open reads the file through NPOI, so a missing or broken file
' fails, and keeps the opened workbooks.

Imports System.IO
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
    End Class

    Public Class Workbooks
        Private ReadOnly list As New List(Of Workbook)

        Public Function Open(ByVal Filename As String) As Workbook
            Using fs As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                WorkbookFactory.Create(fs)
            End Using
            Dim book As New Workbook(Filename)
            list.Add(book)
            Return book
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        ' As in Excel, the first workbook is 1.
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Workbook
            Get
                Return list(Index - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property FullName As String

        Friend Sub New(ByVal path As String)
            FullName = path
        End Sub
    End Class

End Namespace
