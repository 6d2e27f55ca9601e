' Shows the codes and texts of the dv table from the common database in a two-column list. When
' the user clicks a row or presses Enter on a selection, the form stores the selected code in
' _xgiatri and closes. The caller can then read that code from the shared field.
Imports System.Data.OleDb
Public Class tracuu
    Private Sub tracuu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim bang As String = "dv"
        Dim tk As ColumnHeader
        Dim ketno As New OleDbConnection(), lenh As OleDb.OleDbCommand
        Dim str As String = "SELECT ma,noidung FROM " + "[" + bang & "]"
        Dim dr As OleDbDataReader
        ketno.ConnectionString = _fchung
        ketno.Open()
        ' The value of _bang picks the rows. "tdata" keeps numeric codes 50 and above, "hdata"
        ' keeps codes below 50, and any other value lists every row.
        If _bang = "tdata" Then str = "SELECT ma,noidung FROM " + "[" + bang & "] where val(dv.ma)>=50"
        If _bang = "hdata" Then str = "SELECT ma,noidung FROM " + "[" + bang & "] where val(dv.ma)<50"
        lenh = New OleDbCommand(str, ketno)
        dr = lenh.ExecuteReader

        With lds
            .Clear()
            .View = View.Details

            ' Both columns have empty headers. The narrow first column holds ma, and the wide
            ' second one holds noidung.
            tk = New ColumnHeader                           'cot 1
            tk.Text = ""
            tk.Width = 50
            .Columns.Add(tk)

            tk = New ColumnHeader                           'cot 2
            tk.Text = ""
            tk.Width = 550
            .Columns.Add(tk)

            Dim lv As ListViewItem
            Do While dr.Read
                lv = New ListViewItem
                lv.Text = dr("ma").ToString
                lv.SubItems.Add(dr("noidung").ToString)
                .Items.Add(lv)
            Loop
        End With
        lenh.Dispose()
        dr.Dispose()
        ketno.Close()
    End Sub


    Private Sub lds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lds.Click
        ' SubItems(0) is the item's own text, meaning the ma code, not noidung.
        _xgiatri = lds.SelectedItems(0).SubItems(0).Text
        Me.Close()
    End Sub

    Private Sub lds_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lds.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter with nothing selected keeps the form open and leaves _xgiatri unchanged.
            If lds.SelectedItems.Count = 0 Then Exit Sub
            _xgiatri = lds.SelectedItems(0).SubItems(0).Text
            Me.Close()
        End If
    End Sub

End Class
