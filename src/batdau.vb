''' <summary>
''' Lets the user choose the reporting period and year for the HSLN report and the names and titles
''' of two pairs of signers, then hands them to shared fields and to the headings on the Chinh form.
''' On load it reads the agency row from thongtin and the HSLN row from dsbieu, then fills the
''' shared fields and this form's controls from them. If the HSLN row is missing, it exits the
''' application. The continue button turns the chosen period into date-range text, writes the
''' choices back to that dsbieu row, reformats period and year for the heading, and closes the form.
''' </summary>
Public Class batdau

    Private Sub Btieptuc_Click(sender As Object, e As EventArgs) Handles Btieptuc.Click
        Dim rdbutton As RadioButton
        For Each rdbutton In GroupBox3.Controls.OfType(Of RadioButton)()
            If rdbutton.Checked = True Then
                ' Radio-button names are an 11-character prefix followed by the period number, so
                ' characters 12 and 13 give that number: a name ending in 7 gives "7", and one
                ' ending in 13 gives "13". Periods 1 to 12 are months, 13 is the half year and 14
                ' the full year.
                _ky = Mid(rdbutton.Name, 12, 2)
                Exit For
            End If
        Next
        _ky = RTrim(LTrim(_ky))
        _nam = mnam.Text
        ' _tgthongke still holds the start day read on load. With day "01", period "7" and year
        ' "2024", the text parsed is "2024-7-01", so the range starts at 01/7/2024 and ends at the
        ' date LastDayOfMonth returns.
        If CInt(_ky) < 13 Then
            Dim nkyhthan As String = _nam & "-" & _ky & "-" & _tgthongke
            _tgthongke = "Từ ngày " & _tgthongke & "/" & _ky & "/" & _nam & " đến ngày " & LastDayOfMonth(Convert.ToDateTime(nkyhthan)).ToString("dd/MM/yyyy")
        End If
        If CInt(_ky) = 13 Then
            ' Both the half-year and the full-year ranges start on 1 December of the previous
            ' year, so year 2024 gives 01/12/2023 to 31/05/2024, or to 30/11/2024.
            _tgthongke = "Từ ngày 01/12/" & (CInt(_nam) - 1).ToString() & _
                         " đến ngày 31/05/" & _nam
        End If
        If CInt(_ky) = 14 Then
            _tgthongke = "Từ ngày 01/12/" & (CInt(_nam) - 1).ToString() & _
                         " đến ngày 30/11/" & _nam
        End If
        Dim myconn As New OleDb.OleDbConnection
        myconn.ConnectionString = _fchung
        myconn.Open()
        Dim myCmd As String = _
           "update dsbieu set ky=?,nam=?,lapbieu=?,tlapbieu=?,"
        myCmd &= "lanhdao=?,tlanhdao=?"
        myCmd &= ",lapbieu2=?,tlapbieu2=?,"
        myCmd &= "lanhdao2=?,tlanhdao2=?"
        myCmd &= "  where bieu='HSLN'"
        Dim Cmd As New OleDb.OleDbCommand(myCmd, myconn)
        ' OleDb binds the ? placeholders by position, so these values must be added in the same
        ' order as the columns in the update text. The period is saved before it is zero-padded,
        ' so the value read on the next load matches a radio-button name.
        Cmd.Parameters.AddWithValue("?", _ky)
        Cmd.Parameters.AddWithValue("?", mnam.Text)
        Cmd.Parameters.AddWithValue("?", cnguoilap.Text)
        Cmd.Parameters.AddWithValue("?", tnguoilap.Text)
        Cmd.Parameters.AddWithValue("?", clanhdao.Text)
        Cmd.Parameters.AddWithValue("?", hotenld.Text)
        Cmd.Parameters.AddWithValue("?", cnguoilap2.Text)
        Cmd.Parameters.AddWithValue("?", tnguoilap2.Text)
        Cmd.Parameters.AddWithValue("?", clanhdao2.Text)
        Cmd.Parameters.AddWithValue("?", hotenld2.Text)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        myconn.Close()
        ' Periods below 10 get a leading zero for the heading, so "7" becomes "07".
        If Val(_ky) < 10 Then _ky = "0" & _ky
        ' This keeps the two-digit year: "2024" gives "24", which the headings write after "20".
        _nam = Mid(RTrim(LTrim(mnam.Text)), 3, 2)
        _lapbieu = cnguoilap.Text
        _tlapbieu = tnguoilap.Text
        _lanhdao = clanhdao.Text
        _tlanhdao = hotenld.Text
        _lapbieu2 = cnguoilap2.Text
        _tlapbieu2 = tnguoilap2.Text
        _lanhdao2 = clanhdao2.Text
        _tlanhdao2 = hotenld2.Text
        If CInt(_ky) < 13 Then
            Chinh.Lky.Text = "Thống kê tháng " & _ky & "/20" & _nam
        ElseIf CInt(_ky) = 13 Then
            Chinh.Lky.Text = "Thống kê 6 tháng năm 20" & _nam
        Else
            Chinh.Lky.Text = "Thống kê 12 tháng năm 20" & _nam
        End If
        Me.Close()
    End Sub
    Private Sub batdau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myconn As New OleDb.OleDbConnection
        myconn.ConnectionString = _fchung
        myconn.Open()
        Dim sql As String = "SELECT * FROM thongtin"
        Dim dbcmd As New OleDb.OleDbCommand(sql, myconn)
        Dim dbreader As OleDb.OleDbDataReader = dbcmd.ExecuteReader
        If dbreader.Read() Then
            _xcoquan = dbreader("coquan").ToString()
            _xdiadanh = dbreader("diadanh").ToString()
            _xdonvi = dbreader("donvi").ToString()
            _xtendonvi = dbreader("tendonvi").ToString()
        End If
        sql = "SELECT * FROM dsbieu" & " where bieu='HSLN'"
        dbcmd = New OleDb.OleDbCommand(sql, myconn)
        dbreader = dbcmd.ExecuteReader
        If dbreader.Read() Then
            _tenbieu = dbreader("tenbieu").ToString()
            _ky = dbreader("ky").ToString()
            _nam = dbreader("nam").ToString()
            _lapbieu = dbreader("lapbieu").ToString()
            _tlapbieu = dbreader("tlapbieu").ToString()
            _lanhdao = dbreader("lanhdao").ToString()
            _tlanhdao = dbreader("tlanhdao").ToString()

            _lapbieu2 = dbreader("lapbieu2").ToString()
            _tlapbieu2 = dbreader("tlapbieu2").ToString()
            _lanhdao2 = dbreader("lanhdao2").ToString()
            _tlanhdao2 = dbreader("tlanhdao2").ToString()
            _tgthongke = LTrim(dbreader("tgthongke").ToString())
        Else
            MsgBox("Không có dữ liệu hệ thống!")
            myconn.Close()
            Application.Exit()
            Exit Sub
        End If
        dbcmd.Dispose()
        dbreader.Dispose()
        myconn.Close()
        ' This selects the radio button whose name ends in the stored period.
        CType(GroupBox3.Controls.Item("Radiobutton" & _ky), RadioButton).Checked = True

        mnam.Text = _nam
        cnguoilap.Text = _lapbieu
        tnguoilap.Text = _tlapbieu
        clanhdao.Text = _lanhdao
        hotenld.Text = _tlanhdao

        cnguoilap2.Text = _lapbieu2
        tnguoilap2.Text = _tlapbieu2
        clanhdao2.Text = _lanhdao2
        hotenld2.Text = _tlanhdao2

        Chinh.tieudebieu.Text = "BIỂU HÌNH SỰ LIÊN NGÀNH"
        Chinh.Lcoquan.Text = _xcoquan & " " & _xtendonvi
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
        End
        Application.Exit()
    End Sub

    Private Sub mnam_KeyDown(sender As Object, e As KeyEventArgs) Handles mnam.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Suppressing the key press keeps Enter out of the text box, and the sent Tab moves
            ' focus to the next control, so Enter steps through the fields.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub tnguoilap_KeyDown(sender As Object, e As KeyEventArgs) Handles tnguoilap.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub hotenld_KeyDown(sender As Object, e As KeyEventArgs) Handles hotenld.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub mnam_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mnam.Validating
        ' Val returns 0 for text that does not start with a number, so such input fails this
        ' check. Cancelling keeps focus in the year box until a year from 2019 to 2030 is entered.
        If Val(mnam.Text) < 2019 Or Val(mnam.Text) > 2030 Then
            MsgBox("Năm sai - đề nghị xem lại!")
            e.Cancel = True
        End If
    End Sub

End Class
