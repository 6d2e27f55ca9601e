' Builds and shows a printable statistics report from one database table. Clicking the summary
' button calls tbaocao, reads every row of the table named by _phan, binds the rows as DataSet1 to
' bcchuan.rdlc under _thumuc, and fills the report parameters from shared values such as _bieu,
' _ky, _nam and the signers. The form title and the report's level caption both depend on _bang,
' and tngaybc is set on load and read again when the report is built.
Imports System.Data
Imports System.Data.OleDb

Public Class baocao

    Private Sub Btonghop_Click(sender As Object, e As EventArgs) Handles Btonghop.Click
        tbaocao()
        Dim con As New OleDbConnection
        con.ConnectionString = _fchung
        con.Open()
        Dim dt As New DataTable
        ' The table name is bracket-quoted with any "]" doubled, so the whole of _phan stays one
        ' identifier.
        Dim da As New OleDbDataAdapter("select * from [" & _phan.Replace("]", "]]") & "]", con)
        Try
            ' The connection closes even if Fill throws, though the exception still leaves the
            ' handler.
            da.Fill(dt)
        Finally
            con.Close()
        End Try


        ' Reset drops the previous report's definition and data, so each click starts fresh.
        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
        ReportViewer1.LocalReport.DataSources.Clear()

        Dim rpds As New Microsoft.Reporting.WinForms.ReportDataSource
        ' "DataSet1" has to match the dataset name declared inside the .rdlc.
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", dt))
        ReportViewer1.LocalReport.DataSources.Add(rpds)
        ReportViewer1.LocalReport.ReportPath = _thumuc & "\hsln\bcchuan.rdlc"
        Dim rparam As List(Of Microsoft.Reporting.WinForms.ReportParameter) = New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
        Dim rp As Microsoft.Reporting.WinForms.ReportParameter = Nothing
        rp = New Microsoft.Reporting.WinForms.ReportParameter("tieude", _bieu)
        rparam.Add(rp)
        rp = New Microsoft.Reporting.WinForms.ReportParameter("coquan", _xtendonvi)
        rparam.Add(rp)
        ' _nam is taken as a two-digit year: _ky "3" and _nam "24" give "Kỳ thống kê 3/2024".
        rp = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "Kỳ thống kê " & _ky & "/20" & _nam)
        rparam.Add(rp)
        ' Only liennganh1 uses the second leader and second preparer. Other tables get a single
        ' space, so nguoilap2 and tnguoilap2 still receive a value.
        If _phan = "liennganh1" Then
            rp = New Microsoft.Reporting.WinForms.ReportParameter("lanhdao", _lanhdao2)
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("tlanhdao", _tlanhdao2)
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("nguoilap2", _lapbieu2)
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("tnguoilap2", _tlapbieu2)
            rparam.Add(rp)
        Else
            rp = New Microsoft.Reporting.WinForms.ReportParameter("lanhdao", _lanhdao)
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("tlanhdao", _tlanhdao)
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("nguoilap2", " ")
            rparam.Add(rp)
            rp = New Microsoft.Reporting.WinForms.ReportParameter("tnguoilap2", " ")
            rparam.Add(rp)
        End If

        rp = New Microsoft.Reporting.WinForms.ReportParameter("nguoilap", _lapbieu)
        rparam.Add(rp)
        rp = New Microsoft.Reporting.WinForms.ReportParameter("tnguoilap", _tlapbieu)
        rparam.Add(rp)
        rp = New Microsoft.Reporting.WinForms.ReportParameter("ngayky", tngaybc.Text)
        rparam.Add(rp)
        ' _cap stays empty when no code matches. This check uses the whole of _bang, while the
        ' load handler uses only its first two characters, so "hd1" sets the title but leaves the
        ' caption empty.
        Dim _cap As String = ""
        If _bang = "hd" Then
            _cap = "Thống kê cấp huyện"
        End If
        If _bang = "td" Then
            _cap = "Thống kê cấp tỉnh"
        End If
        If _bang = "ha" Then
            _cap = "Thống kê cấp tỉnh + huyện"
        End If
        rp = New Microsoft.Reporting.WinForms.ReportParameter("capbaocao", _cap)
        rparam.Add(rp)


        ReportViewer1.LocalReport.SetParameters(rparam)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        da.Dispose()
        dt.Dispose()
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles bthoat.Click
        ReportViewer1.Reset()
        Me.Close()
    End Sub

    Private Sub baocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The signing line is the place name plus today's date in dd/MM/yyyy form.
        tngaybc.Text = _xdiadanh & ", ngày " & DateTime.Now.ToString("dd/MM/yyyy")
        If Mid(_bang, 1, 2) = "hd" Then
            Me.Text = "Thống kê cấp huyện"
        End If
        If Mid(_bang, 1, 2) = "td" Then
            Me.Text = "Thống kê cấp tỉnh"
        End If
        If Mid(_bang, 1, 2) = "ha" Then
            Me.Text = "Thống kê cấp tỉnh + huyện"
        End If
        ReportViewer1.Reset()
    End Sub
End Class
