Imports hsln.My

' What the report dialog showed after Tổng hợp: its title, the viewer's parameters and the solieu
' column of the viewer's rows.
Public Class Viewed
    ''' <summary>
    ''' Filled inside the report dialog's Shown handler, and read after the menu click returns.
    ''' </summary>
    Public Title As String
    Public Parameters As New Dictionary(Of String, String)
    Public Solieu As String
End Class

Friend Module Reports
    ' A data table of a data file, with rows given as "dieu,sovu,sobican".
    Function Table(name As String, ParamArray rows() As String) As String
        ' Only the first value, dieu, is quoted. For example, "173,2,3" gives INSERT INTO tdata
        ' VALUES ('173',2,3). With no rows, only the CREATE is made.
        Return "CREATE TABLE " & name & " (dieu TEXT, sovu INTEGER, sobican INTEGER);" &
            String.Concat(rows.Select(Function(r) "INSERT INTO " & name & " VALUES (" & String.Join(",", r.Split(","c).Select(Function(v, i) If(i = 0, "'" & v & "'", v))) & ");"))
    End Function

    ' Makes the data file of bieu for March 2024 (period "03", year "24"), unit 01, and sets that period.
    Sub DataFile(folder As String, bieu As String, ParamArray tables() As String)
        ' The file name is fixed as bieu + "0324.t01", so these globals must match it; B01 gives
        ' data/B010324.t01. Run makes the file if it is missing. A second DataFile for the same
        ' bieu in one folder would fail on CREATE TABLE.
        _ky = "03" : _nam = "24" : _xdonvi = "01"
        Run(folder & "data/" & bieu & "0324.t01", String.Concat(tables))
    End Sub

    Function Solieu(folder As String, part As String) As String
        ' The table's solieu values joined by commas in id order. This is the form that the
        ' expected strings and the RuleTests split rely on.
        Return Read(folder & "chung/chung.mdb", "SELECT group_concat(solieu) FROM (SELECT solieu FROM " & part & " ORDER BY id)")
    End Function

    ' Clicks a menu item of the main window; in the report dialog it opens, presses Tổng hợp, reads
    ' what the viewer shows, then presses Thoát.
    Function OpenReport(item As Func(Of Chinh, ToolStripMenuItem)) As Viewed
        ' The handler is attached to the default baocao instance before the menu click, so it runs
        ' when the click shows that instance. Each line of the viewer's text box is split at its
        ' first ": ". For example, "nguoilap2:  " yields the value " ".
        Dim dialog As baocao = MyProject.Forms.baocao
        Dim result As New Viewed
        AddHandler dialog.Shown, Sub()
                                     dialog.Btonghop.PerformClick()
                                     result.Title = dialog.Text
                                     For Each line As String In dialog.ReportViewer1.Controls.OfType(Of TextBox)().Single().Lines
                                         result.Parameters(line.Substring(0, line.IndexOf(": "))) = line.Substring(line.IndexOf(": ") + 2)
                                     Next
                                     result.Solieu = String.Join(",", dialog.ReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("solieu").Value))
                                     dialog.bthoat.PerformClick()
                                 End Sub
        ' Disposing in Finally makes MyProject.Forms build a fresh baocao next time, without this
        ' handler. It does so even if the click or the handler throws.
        Try
            item(MyProject.Forms.Chinh).PerformClick()
        Finally
            dialog.Dispose()
        End Try
        Return result
    End Function
End Module

Public Class ReportTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test writes its data files into its own
    ''' fresh folder.
    ''' </summary>
    Private ReadOnly folder As String = MakeFolder()

    <Fact>
    Public Sub ProvincePartISumsTdataAndSavesSolieu()
        ' Rows 2 and 3 of the expected solieu, 3 and 4, equal tdata's sovu total (2+1) and sobican
        ' total (3+1). hdata's 4 and 5 appear nowhere.
        DataFile(folder, "B01", Table("tdata", "173,2,3", "134,1,1"), Table("hdata", "173,4,5"))
        Dim report As Viewed = OpenReport(Function(main) main.BáoCáoLiênNgànhIToolStripMenuItem)
        Assert.Equal("Thống kê cấp tỉnh", report.Title)
        Assert.Equal("Thống kê cấp tỉnh", report.Parameters("capbaocao"))
        Assert.Equal("0,3,4,3,0,0,0,0,0,0,0,0,0", Solieu(folder, "liennganh1"))
        Assert.Equal("0,3,4,3,0,0,0,0,0,0,0,0,0", report.Solieu)
    End Sub

    <Fact>
    Public Sub DistrictPartIReadsHdataAndLeavesB05AndB06AtZero()
        ' Here 5 and 6 are hdata's totals, 4+1 and 5+1. The 7s that fill every table of B05 and
        ' B06 show up in no row.
        DataFile(folder, "B01", Table("tdata", "173,2,3"), Table("hdata", "173,4,5", "134,1,1"))
        DataFile(folder, "B05", Table("tdata", "173,7,7"), Table("hdata", "173,7,7"))
        DataFile(folder, "B06", Table("tdata", "173,7,7"), Table("hdata", "173,7,7"))
        Dim report As Viewed = OpenReport(Function(main) main.BáoCáoLiênNgànhPhần1ToolStripMenuItem1)
        Assert.Equal("Thống kê cấp huyện", report.Title)
        Assert.Equal("Thống kê cấp huyện", report.Parameters("capbaocao"))
        Assert.Equal("0,5,6,5,0,0,0,0,0,0,0,0,0", Solieu(folder, "liennganh1"))
    End Sub

    <Fact>
    Public Sub TwoLevelPartIMergesTdataThenHdataIntoHaicap()
        ' The haicap row "0,100,100" is a placeholder. The check at the next step shows that it is
        ' replaced, not kept.
        DataFile(folder, "B01", Table("tdata", "173,2,3", "134,1,1"), Table("hdata", "173,4,5"), Table("haicap", "0,100,100"))
        DataFile(folder, "B05", Table("tdata", "173,1,2"), Table("haicap", "0,100,100"))
        Dim report As Viewed = OpenReport(Function(main) main.BáoCáoLiênNgànhPhần1ToolStripMenuItem)
        ' tdata's rows come first, then hdata's, so "173:2,134:1,173:4". 7 = 2+1+4 and 9 = 3+1+5
        ' then appear in solieu.
        Assert.Equal("173:2,134:1,173:4", Read(folder & "data/B010324.t01", "SELECT group_concat(dieu || ':' || sovu) FROM haicap"))
        Assert.Equal("Thống kê cấp tỉnh + huyện", report.Title)
        Assert.Equal("Thống kê cấp tỉnh + huyện", report.Parameters("capbaocao"))
        Assert.Equal("0,7,9,8,2,0,0,0,0,0,0,0,0", report.Solieu)
    End Sub

    <Fact>
    Public Sub TwoLevelPartIIMergesB07Haicap2()
        ' All tables with suffix 1 are empty. So 4 and 6 come from tdata2 plus hdata2: sovu 1+3
        ' and sobican 2+4.
        DataFile(folder, "B07", Table("tdata1"), Table("hdata1"), Table("haicap1"),
                 Table("tdata2", "173,1,2"), Table("hdata2", "134,3,4"), Table("haicap2", "0,100,100"))
        Dim report As Viewed = OpenReport(Function(main) main.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1)
        Assert.Equal("Thống kê cấp tỉnh + huyện", report.Title)
        Assert.Equal("0,0,6,4", Solieu(folder, "liennganh2"))
    End Sub

    ' The signers come from the start dialog as the user edited them; Part I takes the second set.
    <Fact>
    Public Sub ViewerGetsTheParametersOfEachPartWithTheSignersAsEdited()
        Dim main As Chinh = Start(Sub(dialog)
                                      dialog.cnguoilap2.Text = "CƠ QUAN CSĐT"
                                      dialog.tnguoilap2.Text = "Đỗ Văn Giang"
                                      dialog.clanhdao2.Text = "TÒA ÁN NHÂN DÂN"
                                      dialog.hotenld2.Text = "Vũ Thị Hoa"
                                  End Sub)
        Try
            ' ngayky is built from today's date, so this test stays right whatever day it runs.
            ' The rest comes from chung.sql's data.
            Dim common As New Dictionary(Of String, String) From {
                {"coquan", "TỈNH HÀ NAM"}, {"thoigian", "Kỳ thống kê 03/2024"},
                {"nguoilap", "VIỆN KIỂM SÁT"}, {"tnguoilap", "Nguyễn Văn An"},
                {"ngayky", "Hà Nam, ngày " & DateTime.Now.ToString("dd/MM/yyyy")}, {"capbaocao", "Thống kê cấp tỉnh"}}
            ' The dictionary starts as a copy of common, then each From entry is added. A key
            ' already in common would throw, so these keys must be new.
            Dim partI As New Dictionary(Of String, String)(common) From {
                {"tieude", "THỐNG KÊ HÌNH SỰ LIÊN NGÀNH"}, {"lanhdao", "TÒA ÁN NHÂN DÂN"}, {"tlanhdao", "Vũ Thị Hoa"},
                {"nguoilap2", "CƠ QUAN CSĐT"}, {"tnguoilap2", "Đỗ Văn Giang"}}
            ' Part II's signers ignore the edits in the start dialog. nguoilap2 and tnguoilap2 are
            ' a single space.
            Dim partII As New Dictionary(Of String, String)(common) From {
                {"tieude", "THỐNG KÊ VIỆC THI HÀNH ÁN TẠI TRẠI GIAM"}, {"lanhdao", "TRẠI GIAM"}, {"tlanhdao", "Trần Văn Bình"},
                {"nguoilap2", " "}, {"tnguoilap2", " "}}
            Assert.Equal(partI, OpenReport(Function(m) m.BáoCáoLiênNgànhIToolStripMenuItem).Parameters)
            Assert.Equal(partII, OpenReport(Function(m) m.BáoCáoLiênNgànhPhầnIIToolStripMenuItem).Parameters)
        Finally
            ' Closed in Finally so the default Chinh form does not stay open for later tests.
            main.Close()
        End Try
    End Sub
End Class
