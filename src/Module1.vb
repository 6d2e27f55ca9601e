' Shared state and data helpers for reports kept in Access database files opened through the ACE
' OLE DB provider. The public fields carry the data folder, the path to the common database, and
' the current selection between forms. htracuu reads one text value by code. tbaocao fills each
' row's solieu in a table of the common database by summing over per-form data files. cong2cap
' rebuilds a table from up to two source tables, and LastDayOfMonth does date arithmetic.
Imports System.IO

Module Module1
    Public _sdriver As String = "Provider=Microsoft.ACE.OLEDB.12.0;"
    Public _thumuc As String = My.Settings.thumuc
    ''' <summary>
    ''' Built once, when the module is first used, from the value of _thumuc at that moment, so a
    ''' later change to _thumuc leaves this path as it was. _thumuc must already end with a path
    ''' separator, because "chung\" is appended directly.
    ''' </summary>
    Public _fchung As String = _sdriver & "Data Source=" & _thumuc + "chung\" + "chung.mdb"
    Public _fdata As String, _bieu As String, _slct As Integer, _sltruong As Integer
    Public _phan As String
    Public _xgiatri As String
    Public _tgthongke As String
    Public _xdonvi As String, _xtendonvi As String, _xdiadanh As String
    Public _xcoquan As String
    Public _tenbieu As String
    Public _ky As String, _nam As String
    Public _lapbieu As String, _tlapbieu As String
    Public _lanhdao As String, _tlanhdao As String
    Public _lapbieu2 As String, _tlapbieu2 As String
    Public _lanhdao2 As String, _tlanhdao2 As String
    Public _bang As String
    ''' <summary>
    ''' Returns noidung for the first row whose ma equals vma, or "" when no row matches. A null vma
    ''' is sent as "". dieukien is appended after "and" as written, so it must be a complete boolean
    ''' SQL expression.
    ''' </summary>
    Function htracuu(vma As String, duongdan As String, tenbang As String, dieukien As String) As String
        Dim ketnoitra As New OleDb.OleDbConnection(), lenhtra As New OleDb.OleDbCommand(), drtra As OleDb.OleDbDataReader, strtra As String, Chuoitra As String
        ketnoitra.ConnectionString = duongdan
        ketnoitra.Open()
        Try
            strtra = "SELECT ma,noidung FROM " & tenbang & " where ma=? and " + dieukien
            lenhtra = New OleDb.OleDbCommand(strtra, ketnoitra)
            lenhtra.Parameters.AddWithValue("@ma", If(vma, ""))
            drtra = lenhtra.ExecuteReader
            If drtra.Read Then
                Chuoitra = drtra("noidung").ToString
            Else
                Chuoitra = ""
            End If
            lenhtra.Dispose()
            drtra.Dispose()
        Finally
            ' The connection is closed even when the query throws, and the exception still reaches
            ' the caller.
            ketnoitra.Close()
        End Try
        Return Chuoitra
    End Function
    ''' <summary>
    ''' Recomputes every solieu value in the table named by _phan and writes the rows back with a
    ''' command builder. Rows with an empty madong are left untouched. Each other row is reset to 0,
    ''' then gets the SUM of its congthuc expression, read from its form's data file.
    ''' </summary>
    Public Sub tbaocao()
        Chinh.Lthongbao.Text = "Đang tính toán...."
        Chinh.Refresh()
        Dim ketno As New OleDb.OleDbConnection()
        Dim strketno As String
        Dim ketnobc As New OleDb.OleDbConnection(), lenhbc As New OleDb.OleDbCommand(), drbc As OleDb.OleDbDataReader, strbc As String, bieu As String = "", t_bieu As String
        Dim dsbc As New DataSet, bo As New OleDb.OleDbDataAdapter, oBuilder As OleDb.OleDbCommandBuilder
        ketnobc.ConnectionString = _fchung
        ketnobc.Open()
        Try
            strbc = "SELECT * FROM " & _phan
            bo = New OleDb.OleDbDataAdapter(strbc, ketnobc)
            bo.Fill(dsbc, _phan)
            oBuilder = New OleDb.OleDbCommandBuilder(bo)
            Dim dong As Integer = dsbc.Tables(_phan).Rows.Count
            For i As Integer = 0 To dong - 1
                If dsbc.Tables(_phan).Rows(i).Item("madong").ToString <> "" Then
                    dsbc.Tables(_phan).Rows(i).Item("solieu") = 0
                    ' A data connection is opened only when a row's bieu differs from the previous
                    ' row's. Consecutive rows with the same bieu reuse the open connection.
                    If bieu <> dsbc.Tables(_phan).Rows(i).Item("bieu").ToString Then
                        ketno.Close()
                        bieu = dsbc.Tables(_phan).Rows(i).Item("bieu").ToString
                        If Not File.Exists(_thumuc & "\data\" + bieu + _ky + _nam + ".t" + _xdonvi) Then GoTo p_sauketthuc
                        If (bieu = "B05" Or bieu = "B06") And _bang = "hd" Then GoTo p_sauketthuc
                        strketno = _sdriver & "Data Source=" & _thumuc + "data\" + bieu + _ky + _nam + ".t" + _xdonvi
                        ketno.ConnectionString = strketno : ketno.Open()
                    End If
                    ' The same checks run again for rows that did not open a connection. bieu was
                    ' already updated above, so later rows of a skipped form do not reach that
                    ' block and would otherwise query a closed connection.
                    If (bieu = "B05" Or bieu = "B06") And _bang = "hd" Then GoTo p_sauketthuc
                    If Not File.Exists(_thumuc & "\data\" + bieu + _ky + _nam + ".t" + _xdonvi) Then GoTo p_sauketthuc
                    Try
                        ' The table prefix is "haicap" when _bang is "ha", and otherwise _bang
                        ' plus "ata". For example, "hd" gives "hdata". The row's phu value
                        ' completes the table name.
                        If _bang = "ha" Then t_bieu = "haicap" Else t_bieu = _bang + "ata"
                        strbc = "SELECT sum(" & dsbc.Tables(_phan).Rows(i).Item("congthuc").ToString & ") as tong from " + t_bieu + dsbc.Tables(_phan).Rows(i).Item("phu").ToString

                        lenhbc = New OleDb.OleDbCommand(strbc, ketno)
                        drbc = lenhbc.ExecuteReader
                        If drbc.Read Then
                            ' A NULL sum gives "", which VB treats as equal to Nothing, so the row
                            ' keeps its 0.
                            If drbc("tong").ToString <> Nothing Then dsbc.Tables(_phan).Rows(i).Item("solieu") = drbc("tong").ToString
                        End If
                        drbc.Close()
                    Catch ex As Exception

                    End Try
                    lenhbc.Dispose()
p_sauketthuc:
                End If
            Next
            ' Both connections are closed before this point, and bo.Update opens its own
            ' connection to save the changed rows.
            oBuilder.GetUpdateCommand()
            bo.Update(dsbc, _phan)
        Finally
            ketno.Close()
            ketnobc.Close()
        End Try
        oBuilder.Dispose()
        Chinh.Lthongbao.Text = ""
        Chinh.Refresh()
    End Sub
    ''' <summary>
    ''' Moves to day 1 of the month, adds a month, then steps back one day. A date in a 30-day month
    ''' therefore yields day 30.
    ''' </summary>
    Function LastDayOfMonth(ByVal sourceDate As Date) As Date
        Dim rDays As Date = New Date(sourceDate.Year, sourceDate.Month, 1)
        Return rDays.AddMonths(1).AddDays(-1)
    End Function
    ''' <summary>
    ''' Replaces every row of tbang in the database file fn with the rows of phan1 and then phan2.
    ''' It does nothing if the file is missing.
    ''' </summary>
    Public Sub cong2cap(fn As String, tbang As String, phan1 As String, phan2 As String)
        Dim Conn As New OleDb.OleDbConnection(), comm As New OleDb.OleDbCommand(), strcm As String
        If Not File.Exists(fn) Then Exit Sub
        Conn = New OleDb.OleDbConnection(_sdriver & "Data Source=" + fn)
        Conn.Open()
        Try
            strcm = "delete from " & tbang
            comm = New OleDb.OleDbCommand(strcm, Conn)
            comm.ExecuteNonQuery()
            Try
                ' Dropping the primary key lets rows with the same key from both sources be
                ' inserted. The failure when no such index exists is ignored.
                strcm = "DROP INDEX PrimaryKey ON " & tbang
                comm = New OleDb.OleDbCommand(strcm, Conn)
                comm.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            ' A string compared with Nothing is also equal to "", so an empty or null name skips
            ' that source.
            If phan1 <> Nothing Then
                strcm = "INSERT INTO " & tbang + " select * from [" + phan1 + "]"
                comm = New OleDb.OleDbCommand(strcm, Conn)
                comm.ExecuteNonQuery()
                comm.Dispose()
            End If
            If phan2 <> Nothing Then
                strcm = "INSERT INTO " & tbang + " select * from [" + phan2 + "]"
                comm = New OleDb.OleDbCommand(strcm, Conn)
                comm.ExecuteNonQuery()
                comm.Dispose()
            End If
        Finally
            Conn.Close()
        End Try
    End Sub
End Module
