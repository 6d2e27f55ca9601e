' The rules tbaocao rests on, over rows of liennganh1 made for them, at province level.
Public Class TbaocaoRules
    Private ReadOnly solieu As String()

    ''' <summary>
    ''' Rows 2 and 3 name B09, which has no data file. Row 4 names B01, whose tdata is empty. Row 5
    ''' has phu '1'. Every row except row 1 starts with a nonzero solieu, so a reset to 0 shows.
    ''' </summary>
    Public Sub New()
        Dim folder As String = MakeFolder()
        Run(folder & "chung/chung.mdb", "DELETE FROM liennganh1; INSERT INTO liennganh1 (id, madong, bieu, congthuc, phu, solieu) VALUES " &
            "(1, '', 'B01', 'sovu', '', 5), (2, '01', 'B09', 'sovu', '', 9), (3, '02', 'B09', 'sovu', '', 9), " &
            "(4, '03', 'B01', 'sovu', '', 9), (5, '04', 'B02', 'sovu', '1', 0)")
        DataFile(folder, "B01", Table("tdata"))
        ' B02 has 1 in tdata and 20 in tdata1, so row 5's result tells which table phu selected.
        DataFile(folder, "B02", Table("tdata", "173,1,1"), Table("tdata1", "173,20,0"))
        _bang = "td" : _phan = "liennganh1"
        tbaocao()
        ' Reports is named because VB names ignore case, so a bare Solieu would mean this class's
        ' field.
        solieu = Reports.Solieu(folder, "liennganh1").Split(","c)
    End Sub

    <Fact>
    Public Sub RowWithoutMadongKeepsItsSolieu()
        Assert.Equal("5", solieu(0))
    End Sub

    <Fact>
    Public Sub MissingDataFileLeavesZeroOnEveryRowOfItsBieu()
        Assert.Equal({"0", "0"}, solieu.Skip(1).Take(2))
    End Sub

    <Fact>
    Public Sub SumOverNoRowsLeavesZero()
        Assert.Equal("0", solieu(3))
    End Sub

    <Fact>
    Public Sub PhuIsTheTableSuffix()
        ' 20 is tdata1's sovu. tdata would have given 1.
        Assert.Equal("20", solieu(4))
    End Sub
End Class

Public Class Cong2capRules
    Private ReadOnly folder As String = MakeFolder()

    <Fact>
    Public Sub MissingFileDoesNothing()
        ' The check is that cong2cap leaves no file behind.
        cong2cap(folder & "data/B010324.t01", "haicap", "tdata", "hdata")
        Assert.False(File.Exists(folder & "data/B010324.t01"))
    End Sub

    <Fact>
    Public Sub EmptySecondSourceReplacesTheRowsWithTheFirstOnly()
        ' Given an empty second source, only tdata's 173:2 ends up in haicap. Neither hdata's 134
        ' row nor the 0,100,100 placeholder remains.
        DataFile(folder, "B05", Table("tdata", "173,2,3"), Table("hdata", "134,1,1"), Table("haicap", "0,100,100"))
        cong2cap(folder & "data/B050324.t01", "haicap", "tdata", "")
        Assert.Equal("173:2", Read(folder & "data/B050324.t01", "SELECT group_concat(dieu || ':' || sovu) FROM haicap"))
    End Sub
End Class
