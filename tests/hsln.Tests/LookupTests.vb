' The unit look-up, shown as a caller shows it, on chung.mdb's units and one whose code is not a number.
Public Class LookupTests
    ''' <summary>
    ''' Each test gets its own folder from MakeFolder, plus one more unit, AB, in dv. Its code has
    ''' no leading number, so Val gives 0 for it.
    ''' </summary>
    Public Sub New()
        Run(MakeFolder() & "chung/chung.mdb", "INSERT INTO dv VALUES ('AB', 'Đơn vị không số')")
    End Sub

    ''' <summary>
    ''' _bang picks the level the dialog lists. The Shown handler copies each item as "code name"
    ''' before choice acts. ShowDialog returns only once the dialog has closed, so choice is
    ''' expected to lead to that.
    ''' </summary>
    Private Shared Function Choose(bang As String, choice As Action(Of tracuu)) As List(Of String)
        _bang = bang
        Dim listed As New List(Of String)
        Using dialog As New tracuu()
            AddHandler dialog.Shown, Sub()
                                         listed.AddRange(dialog.lds.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                                         choice(dialog)
                                     End Sub
            dialog.ShowDialog()
        End Using
        Return listed
    End Function

    <Theory>
    <InlineData("tdata", "50 Phòng Cảnh sát hình sự|51 Phòng Cảnh sát kinh tế")>
    <InlineData("hdata", "01 Huyện Duy Tiên|02 Huyện Kim Bảng|AB Đơn vị không số")>
    <InlineData("", "01 Huyện Duy Tiên|02 Huyện Kim Bảng|50 Phòng Cảnh sát hình sự|51 Phòng Cảnh sát kinh tế|AB Đơn vị không số")>
    Public Sub ListsTheUnitsOfTheLevelAndAClickChoosesOne(bang As String, units As String)
        ' Item 1 is the second unit listed. For tdata that is "51 Phòng Cảnh sát kinh tế", so
        ' _xgiatri should become "51".
        Dim listed As List(Of String) = Choose(bang, Sub(dialog)
                                                        dialog.lds.Items(1).Selected = True
                                                        Raise(dialog.lds, "OnClick", EventArgs.Empty)
                                                    End Sub)
        Assert.Equal(units, String.Join("|", listed))
        Assert.Equal(listed(1).Split(" "c)(0), _xgiatri)
    End Sub

    ''' <summary>
    ''' _xgiatri is seeded with "before" so that an Enter with no selection can be seen to change
    ''' nothing and leave the dialog open.
    ''' </summary>
    <Fact>
    Public Sub EnterChoosesTheSelectedUnitAndDoesNothingWithoutOne()
        _xgiatri = "before"
        Choose("tdata", Sub(dialog)
                            Raise(dialog.lds, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                            Assert.True(dialog.Visible)
                            Assert.Equal("before", _xgiatri)
                            dialog.lds.Items(0).Selected = True
                            Raise(dialog.lds, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                        End Sub)
        Assert.Equal("50", _xgiatri)
    End Sub

    <Fact>
    Public Sub HtracuuAnswersTheNameOfAKnownCodeAndNothingForAnUnknownOne()
        ' The condition uses val(), which the SQLite val function answers. Code 99 is not in dv,
        ' so the answer is the empty string.
        Assert.Equal("Phòng Cảnh sát kinh tế", htracuu("51", _fchung, "dv", "val(ma)>=50"))
        Assert.Equal("", htracuu("99", _fchung, "dv", "val(ma)>=50"))
    End Sub
End Class
