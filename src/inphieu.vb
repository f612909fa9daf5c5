' Shows a printable slip in a report viewer when the form loads, for the record whose key is in
' the shared IDMaXK, which callers must set before the form loads. The system value from
' ClSystem.GetSystemcn picks the layout: "MT" uses phieuaMT.rdlc with data from GetInphieuMT, and
' any other value uses phieua4.rdlc with GetInphieu. Both paths bind the first table as DataSet1,
' set print layout, pass the DC and NPP values read from system info, then refresh.
Option Compare Text

Public Class inphieu
    Dim objXKEdit1 As ClOutput
    ''' <summary>
    ''' Shared, so it is set from outside before the form is shown; it is read only at load, so
    ''' later changes show nothing until the form loads again.
    ''' </summary>
    Public Shared IDMaXK As String
    Private Sub inphieu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        objXKEdit1 = New ClOutput()
        Dim objcls As New ClSystem
        cn = objcls.GetSystemcn().ToString
        ' Under Option Compare Text this test ignores case, so "mt" also picks the MT layout; any
        ' other value, empty included, goes to the A4 branch.
        If cn = "MT" Then
            ' gsReport is joined to the file name as is, so it must already end with a path
            ' separator.
            ReportViewer1.LocalReport.ReportPath = gsReport & "phieuaMT.rdlc"
            ' "DataSet1" must match the dataset name inside the .rdlc, and only table 0 of the
            ' result is bound.
            Dim rptDataSource As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", objXKEdit1.GetInphieuMT(IDMaXK).Tables(0))
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            'Gắn lại dự liệu
            Me.ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            'Truyền các tham số vào (nếu có)
            Dim param_dc As New Microsoft.Reporting.WinForms.ReportParameter()
            param_dc.Name = "DC" 'Giống như cái tên đặt trên report
            ' Reads "Giatri" from the first row, so an empty table throws here before the report
            ' renders.
            param_dc.Values.Add(objcls.GetSystemInfodaichi().Tables(0).Rows(0).Item("Giatri").ToString)
            Dim param_npp As New Microsoft.Reporting.WinForms.ReportParameter()
            param_npp.Name = "NPP" 'Giống như cái tên đặt trên report
            param_npp.Values.Add(objcls.GetSystemInfoNPP().Tables(0).Rows(0).Item("Giatri").ToString)

            Dim param As Microsoft.Reporting.WinForms.ReportParameter() = {param_dc, param_npp}

            Dim p As Microsoft.Reporting.WinForms.ReportParameter
            For Each p In param
                Me.ReportViewer1.LocalReport.SetParameters(p)
            Next
            ' Refresh comes last so rendering uses the new path, data source and parameters
            ' together.
            Me.ReportViewer1.RefreshReport()
        Else
            ReportViewer1.LocalReport.ReportPath = gsReport & "phieua4.rdlc"
            Dim rptDataSource As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", objXKEdit1.GetInphieu(IDMaXK).Tables(0))
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            'Gắn lại dự liệu
            Me.ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            'Truyền các tham số vào (nếu có)
            Dim param_dc As New Microsoft.Reporting.WinForms.ReportParameter()
            param_dc.Name = "DC" 'Giống như cái tên đặt trên report
            param_dc.Values.Add(objcls.GetSystemInfodaichi().Tables(0).Rows(0).Item("Giatri").ToString)
            Dim param_npp As New Microsoft.Reporting.WinForms.ReportParameter()
            param_npp.Name = "NPP" 'Giống như cái tên đặt trên report
            param_npp.Values.Add(objcls.GetSystemInfoNPP().Tables(0).Rows(0).Item("Giatri").ToString)

            Dim param As Microsoft.Reporting.WinForms.ReportParameter() = {param_dc, param_npp}

            Dim p As Microsoft.Reporting.WinForms.ReportParameter
            For Each p In param
                Me.ReportViewer1.LocalReport.SetParameters(p)
            Next
            Me.ReportViewer1.RefreshReport()
        End If

    End Sub

    Private Sub ReportViewer1_Load(sender As System.Object, e As System.EventArgs) Handles ReportViewer1.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

    End Sub
End Class
