''' <summary>
''' Form that shows one promotion code's header, its applicable products and its promotion items,
''' reloading all three from ClMaster whenever the selected code changes. On load it first fills the
''' code and type lists, then selects the code whose row matches frmCTKM.idCTKM, and FillData reads
''' the data keyed on that code. Each fill method puts a new ClMaster into the shared objCT field
''' before querying. The code combo's ValueChanged and the Save button both call FillData.
''' </summary>
Public Class CTKM_AUTO
    Event modeupdate()
    Dim objCT As ClMaster

    Private Sub CTKM_AUTO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objCT = New ClMaster
        ' Only the Mact column of this row is used, to choose which code to show.
        Dim dt As DataTable = objCT.GetCTKMID(frmCTKM.idCTKM).Tables(0)
        FillLoaiCT()
        ' Set after FillLoaiCT, whose binding selects the first code. Throws when frmCTKM.idCTKM
        ' matches no row.
        txtCTKM.Text = dt.Rows(0)("Mact")
        FillData()
    End Sub
    Private Sub FillData()
        objCT = New ClMaster
        ' All three loads key on the same trimmed code text, so the header, products and items
        ' always describe one code.
        Grid1.DataSource = objCT.GetSPapdung(txtCTKM.Text.Trim()).Tables(0)
        FillData1()
        GridKM.DataSource = objCT.GetCTKMKM(txtCTKM.Text.Trim()).Tables(0)
    End Sub
    Private Sub FillData1()
        objCT = New ClMaster
        Dim dt1 As DataTable = objCT.GetCTKMM(txtCTKM.Text.Trim()).Tables(0)
        ' Reads only the first row and throws when the code has no header row.
        txtMact.Text = dt1.Rows(0)("Mact")
        txtTenct.Text = dt1.Rows(0)("Tenct")
        ' The value is matched against the LoaiCT value member bound in FillLoaiCT, so that
        ' binding must exist before this runs.
        txtLoaict.Value = dt1.Rows(0)("LoaiCT")
        txtTyleCK.Value = dt1.Rows(0)("TyleCK")
        txtNgaybd.Value = Convert.ToDateTime(dt1.Rows(0)("Ngaybd"))
        txtNgaykt.Value = Convert.ToDateTime(dt1.Rows(0)("Ngaykt"))
    End Sub
    Private Sub FillLoaiCT()
        objCT = New ClMaster
        txtCTKM.DataSource = objCT.GetCTKMss.Tables(0)
        ' Display and value are both Mact, so the combo's text equals its value.
        txtCTKM.DisplayMember = "Mact"
        txtCTKM.ValueMember = "Mact"
        txtLoaict.DataSource = objCT.GetLoaiCT.Tables(0)
        txtLoaict.DisplayMember = "Diengiai"
        txtLoaict.ValueMember = "LoaiCT"
    End Sub

    Private Sub txtCTKM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCTKM.ValueChanged
        FillData()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        FillData()
    End Sub

    Public Sub CreateLinkedExternalTable(ByVal strTargetDB As String, _
                                        ByVal strProviderString As String, _
                                        ByVal strLinkTblAs As String, _
                                        ByVal strLinkTbl As String)
        ' The catalog is opened on the Jet database file strTargetDB, and the new table links to
        ' strLinkTbl through strProviderString under the name strLinkTblAs.
        Dim catDB As New ADOX.Catalog
        catDB.ActiveConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                              strTargetDB
        Dim tblObj As New ADOX.Table
        Try
            With tblObj
                .Name = strLinkTblAs
                .ParentCatalog = catDB
                .Properties("Jet OLEDB:Create Link").Value = True
                .Properties("Jet OLEDB:Link Provider String").Value = strProviderString
                .Properties("Jet OLEDB:Remote Table Name").Value = strLinkTbl
            End With
            catDB.Tables.Append(tblObj)
        Finally
            ' The Finally block closes the catalog connection even when Append throws.
            catDB.ActiveConnection.Close()
        End Try
        catDB = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub GridKM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridKM.Click

    End Sub
End Class
