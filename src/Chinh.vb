''' <summary>
''' Main window: on load it sets its caption and shows the batdau form modally. Each report menu
''' item then stores a table code in _bang, a report heading in _bieu and a section key in _phan,
''' and opens the baocao form modally. Every handler sets these three values before calling
''' ShowDialog, so any change must keep that order. Two handlers first call cong2cap on several
''' per-form data files, showing a status text in Lthongbao, and then open the report with _bang set
''' to "ha".
''' </summary>
Public Class Chinh
    Private Sub Chinh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Hệ thống phần mềm thống kê 2019"
        ' ShowDialog blocks Load until batdau closes, so the main window appears only after that
        ' dialog is dismissed.
        batdau.ShowDialog()

    End Sub

    Private Sub ThoátToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThoátToolStripMenuItem.Click
        ' Application.Exit closes all open forms and ends the message loop.
        Application.Exit()
    End Sub


    Private Sub BáoCáoLiênNgànhPhầnIIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhPhầnIIToolStripMenuItem.Click
        _bang = "td"
        _bieu = "THỐNG KÊ VIỆC THI HÀNH ÁN TẠI TRẠI GIAM"
        _phan = "liennganh2"


        baocao.ShowDialog()
    End Sub
    Private Sub BáoCáoLiênNgànhPhầnIToolStripMenuItem_Click(sender As Object, e As EventArgs)
        _bang = "td"
        _bieu = "THỐNG KÊ HÌNH SỰ LIÊN NGÀNH"
        _phan = "liennganh1"
        baocao.ShowDialog()
    End Sub

    Private Sub BáoCáoLiênNgànhPhần1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhPhần1ToolStripMenuItem.Click
        Dim _strpath As String
        Lthongbao.Text = "Đang cộng dồn hai cấp...."
        ' Refresh repaints at once, so the status text shows while the following cong2cap calls
        ' run on the UI thread.
        Me.Refresh()
        ' The path is _thumuc, "data\", a form code, _ky, _nam, ".t" and _xdonvi; for example
        ' "X\", "K", "N" and "U" give "X\data\B01KN.tU".
        _strpath = _thumuc & "data\" & "B01" & _ky & _nam & ".t" & _xdonvi
        cong2cap(_strpath, "haicap", "tdata", "hdata")
        _strpath = _thumuc & "data\" & "B02" & _ky & _nam & ".t" & _xdonvi
        ' The same B02 file is passed twice, once with the names ending in 1 and once with those
        ' ending in 2.
        cong2cap(_strpath, "haicap1", "tdata1", "hdata1")
        cong2cap(_strpath, "haicap2", "tdata2", "hdata2")
        _strpath = _thumuc & "data\" & "B05" & _ky & _nam & ".t" & _xdonvi
        ' B05 and B06 pass an empty fourth argument, unlike the other forms.
        cong2cap(_strpath, "haicap", "tdata", "")
        _strpath = _thumuc & "data\" & "B06" & _ky & _nam & ".t" & _xdonvi
        cong2cap(_strpath, "haicap", "tdata", "")
        _strpath = _thumuc & "data\" & "B33" & _ky & _nam & ".t" & _xdonvi
        cong2cap(_strpath, "haicap1", "tdata1", "hdata1")
        cong2cap(_strpath, "haicap2", "tdata2", "hdata2")
        _strpath = _thumuc & "data\" & "B07" & _ky & _nam & ".t" & _xdonvi
        cong2cap(_strpath, "haicap1", "tdata1", "hdata1")
        cong2cap(_strpath, "haicap2", "tdata2", "hdata2")
        ' The report globals are set only after every cong2cap call has returned.
        _bang = "ha"
        _bieu = "THỐNG KÊ HÌNH SỰ LIÊN NGÀNH"
        _phan = "liennganh1"
        ' The status is cleared and repainted before the modal report blocks this form.
        Lthongbao.Text = ""
        Me.Refresh()
        baocao.ShowDialog()
    End Sub

    Private Sub BáoCáoLiênNgànhIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhIToolStripMenuItem.Click
        _bang = "td"
        _bieu = "THỐNG KÊ HÌNH SỰ LIÊN NGÀNH"
        _phan = "liennganh1"
        baocao.ShowDialog()
    End Sub
    Private Sub BáoCáoLiênNgànhPhần1ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhPhần1ToolStripMenuItem1.Click
        _bang = "hd"
        _bieu = "THỐNG KÊ HÌNH SỰ LIÊN NGÀNH"
        _phan = "liennganh1"
        baocao.ShowDialog()
    End Sub

    Private Sub BáoCáoLiênNgànhPhầnIIToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhPhầnIIToolStripMenuItem2.Click
        _bang = "hd"
        _bieu = "THỐNG KÊ VIỆC THI HÀNH ÁN TẠI TRẠI GIAM"
        _phan = "liennganh2"
        baocao.ShowDialog()
    End Sub

    Private Sub BáoCáoLiênNgànhPhầnIIToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BáoCáoLiênNgànhPhầnIIToolStripMenuItem1.Click
        _bang = "ha"
        _bieu = "THỐNG KÊ VIỆC THI HÀNH ÁN TẠI TRẠI GIAM"
        _phan = "liennganh2"
        Dim _strpath As String

        Lthongbao.Text = "Đang cộng dồn hai cấp...."
        Me.Refresh()
        ' Only the B07 file is processed here, and only with the names ending in 2.
        _strpath = _thumuc & "data\" & "B07" & _ky & _nam & ".t" & _xdonvi

        cong2cap(_strpath, "haicap2", "tdata2", "hdata2")
        Lthongbao.Text = ""
        Me.Refresh()
        baocao.ShowDialog()
    End Sub


End Class
