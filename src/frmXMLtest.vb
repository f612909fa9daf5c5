' Lets the user pick an Excel workbook, reads every row of its Sheet1 through the Jet OLE DB
' provider, and writes them as XML to Product.xml in the current directory.
Option Compare Text

Public Class frmXMLtest

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' On cancel the box keeps the file chosen before.
        If OpenFile.ShowDialog() = DialogResult.OK Then
            txtfilename.Text = OpenFile.FileName
        End If
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        ' With an empty path the button does nothing and shows no message.
        If txtfilename.Text <> String.Empty Then

            Try
                Dim conn As New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtfilename.Text & ";Extended Properties=Excel 8.0;")

                Dim myAdapter As New OleDb.OleDbDataAdapter("select * from [Sheet1$]", conn)
                ' Renames the filled table, so each row is written to the XML as a Product
                ' element.
                myAdapter.TableMappings.Add("Table", "Product")

                Dim ds As New DataSet
                myAdapter.Fill(ds)
                conn.Close()

                ds.WriteXml("Product.xml")
            Catch ex As Exception
                ' A missing file or sheet ends up here.
                MsgBox(ex.ToString)
            End Try

        End If
    End Sub
End Class
