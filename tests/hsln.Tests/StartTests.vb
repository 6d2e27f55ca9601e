Imports hsln.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartDialogLoadsThongtinAndTheHslnRow()
        MakeFolder()
        Using dialog As New batdau()
            dialog.Show()
            Assert.Equal("01", _xdonvi)
            Assert.Equal("Hà Nam", _xdiadanh)
            Assert.True(dialog.RadioButton3.Checked)
            Assert.Equal("2024", dialog.mnam.Text)
            Assert.Equal("Nguyễn Văn An", dialog.tnguoilap.Text)
            Assert.Equal("Phạm Thị Dung", dialog.hotenld2.Text)
            Assert.Equal("VKSND TỈNH HÀ NAM", MyProject.Forms.Chinh.Lcoquan.Text)
            Assert.Equal("BIỂU HÌNH SỰ LIÊN NGÀNH", MyProject.Forms.Chinh.tieudebieu.Text)
        End Using
    End Sub

    ' Enter in the year box and the two signers' names is taken by its handler, which sends a TAB to
    ' move on; another key is left to the box.
    <Fact>
    Public Sub EnterInTheYearAndNameBoxesIsTakenToMoveOn()
        MakeFolder()
        Using dialog As New batdau()
            dialog.Show()
            For Each box As TextBox In {dialog.mnam, dialog.tnguoilap, dialog.hotenld}
                Dim enter As New KeyEventArgs(Keys.Enter), other As New KeyEventArgs(Keys.D2)
                Raise(box, "OnKeyDown", enter)
                Raise(box, "OnKeyDown", other)
                Assert.True(enter.SuppressKeyPress, box.Name)
                Assert.False(other.SuppressKeyPress, box.Name)
            Next
        End Using
    End Sub
End Class

Public Class ContinueTests
    ' The program's own path: Chinh's Load opens the start dialog modally; the user picks a period and a
    ' year, edits a signer and presses Tiếp tục.
    <Theory>
    <InlineData("RadioButton3", "3", "Thống kê tháng 03/2024")>
    <InlineData("RadioButton13", "13", "Thống kê 6 tháng năm 2024")>
    <InlineData("RadioButton14", "14", "Thống kê 12 tháng năm 2024")>
    Public Sub TiepTucSavesThePeriodAndSignersAndSetsTheHeading(button As String, ky As String, heading As String)
        Dim folder As String = MakeFolder()
        Dim main As Chinh = Start(Sub(dialog)
                                      CType(dialog.GroupBox3.Controls(button), RadioButton).Checked = True
                                      dialog.mnam.Text = "2024"
                                      dialog.tnguoilap.Text = "Hoàng Văn Em"
                                  End Sub)
        Try
            Assert.Equal(heading, main.Lky.Text)
            Assert.Equal(ky & "|2024|Hoàng Văn Em", Read(folder & "chung/chung.mdb", "SELECT ky || '|' || nam || '|' || tlapbieu FROM dsbieu WHERE bieu='HSLN'"))
        Finally
            main.Close()
        End Try
    End Sub
End Class

Public Class YearTests
    ' The year box refuses a year outside 2019-2030, or none: it shows a message and cancels the validation.
    <Theory>
    <InlineData("", False)>
    <InlineData("2031", False)>
    <InlineData("2019", True)>
    Public Sub YearValidation(year As String, accepted As Boolean)
        MakeFolder()
        Dim messages As Integer = 0
        Using dialog As New batdau(), closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                                            messages += 1
                                            box.Close()
                                        Next
                                    End Sub
            dialog.Show()
            closer.Start()
            dialog.mnam.Text = year
            Assert.Equal(accepted, dialog.ValidateChildren())
            Assert.Equal(If(accepted, 0, 1), messages)
        End Using
    End Sub
End Class
