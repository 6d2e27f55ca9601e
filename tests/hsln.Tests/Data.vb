Imports hsln.My
Imports Mono.Data.Sqlite
Imports System.Reflection

' A data folder in a temporary directory, laid out as tkt19/, with chung.mdb made from the checkout's
' chung.sql and the checkout's bcchuan.rdlc; _thumuc and _fchung point at it.
Friend Module Data
    Private ReadOnly checkout As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../"))

    Function MakeFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "hsln-" & Guid.NewGuid().ToString("N")) & "/"
        For Each part As String In {"chung", "data", "hsln"}
            Directory.CreateDirectory(folder & part)
        Next
        Run(folder & "chung/chung.mdb", File.ReadAllText(checkout & "tkt19/chung/chung.sql"))
        File.Copy(checkout & "tkt19/hsln/bcchuan.rdlc", folder & "hsln/bcchuan.rdlc")
        _thumuc = folder
        _fchung = _sdriver & "Data Source=" & _thumuc + "chung\" + "chung.mdb"
        Return folder
    End Function

    ' Shows the main window as the program does: its Load opens the start dialog, where edit plays the
    ' user, who then presses Tiếp tục.
    Function Start(edit As Action(Of batdau)) As Chinh
        Dim dialog As batdau = MyProject.Forms.batdau
        AddHandler dialog.Shown, Sub()
                                     edit(dialog)
                                     dialog.Btieptuc.PerformClick()
                                 End Sub
        MyProject.Forms.Chinh.Show()
        dialog.Dispose()
        Return MyProject.Forms.Chinh
    End Function

    ' Raises a control's own event (OnClick, OnKeyDown), as a click or a key on it does.
    Sub Raise(control As Control, raiser As String, args As EventArgs)
        GetType(Control).GetMethod(raiser, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {args})
    End Sub

    ' Runs SQL on a SQLite file, making the file where it is missing.
    Sub Run(file As String, sql As String)
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Function Read(file As String, sql As String) As String
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                Return Convert.ToString(command.ExecuteScalar())
            End Using
        End Using
    End Function
End Module
