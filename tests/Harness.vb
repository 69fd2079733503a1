Imports System.IO
Imports Microsoft.Win32
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program keeps account.mdb and its scripts in its own folder; under the test host that
' folder is the host's Application.StartupPath. Each test starts with it as the current directory.
Friend Module Harness
    ''' <summary>
    ''' Fixed once, when the module loads. FreshDatabase makes it the current directory, so relative
    ''' paths such as 1.html resolve here.
    ''' </summary>
    Friend ReadOnly Folder As String = Application.StartupPath
    ''' <summary>
    ''' Menu entries are keys under this HKCU path, named "&amp;" plus the account number and the
    ''' menu title, e.g. "&amp;1Quote it".
    ''' </summary>
    Friend Const MenuExt As String = "Software\Microsoft\Internet Explorer\MenuExt\"

    ' A new account.mdb, made from the shipped schema, holding one row for each service given.
    Friend Sub FreshDatabase(ParamArray services() As String)
        ' Some tests move the current directory elsewhere, so each fresh database resets it first.
        Environment.CurrentDirectory = Folder
        ' The whole file goes, not just its rows, so the schema script below starts from nothing.
        ' File.Delete does nothing when the file is missing.
        File.Delete(Path.Combine(Folder, "account.mdb"))
        ' Scripts written by earlier tests, such as 1.html, would otherwise carry over into the
        ' next test.
        For Each script As String In Directory.GetFiles(Folder, "*.html")
            File.Delete(script)
        Next
        ' Execute's connection creates the empty file, and the same account.sql that
        ' OleDbConnection.Open runs on a new file then builds the tables.
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "account.sql")))
        For Each service As String In services
            ' The four ? markers bind by position: the service name, its local page, the menu
            ' title "Menu <service>", and the folder. FC2 gives pages/fc2.html and "Menu FC2". The
            ' tests rely on rows numbering acount 1, 2, … in the order the services are given.
            Execute("INSERT INTO T_Pokopen (PAGE, MyURL, S_txt, H_txt, F_txt, MyID, MyPW, MyURL2, MyURL3) " & _
                    "VALUES (?, ?, 'Subject', 'Header', 'Footer', 'id', 'pw', ?, ?)", _
                    service, PageUrl(service.ToLowerInvariant()), "Menu " & service, Folder)
        Next
    End Sub

    Friend Function PageUrl(ByVal page As String) As String
        ' A file: URI to pages/<page>.html beside the test binaries, which Navigate2 downloads
        ' through WebClient like any web address.
        Return New Uri(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pages", page & ".html")).AbsoluteUri
    End Function

    Friend Sub Execute(ByVal sql As String, ParamArray values() As Object)
        ' Works on the file through SQLite directly, and opens a new connection on each call, so
        ' nothing stays open between steps.
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(Folder, "account.mdb"))
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = sql
                For Each value As Object In values
                    ' Values fill the ? markers by position, in the order they are passed.
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Friend Function Rows(ByVal sql As String) As List(Of Object())
        ' Assigning the function name sets the result up front, so the rows added below are what
        ' the function returns.
        Rows = New List(Of Object())
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(Folder, "account.mdb"))
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = sql
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        ' Sized from FieldCount for each row. GetValues fills it in column order,
                        ' with DBNull for SQL NULL.
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        Rows.Add(row)
                    End While
                End Using
            End Using
        End Using
    End Function

    ' What the right-click script does before it starts "BlogQuoter.exe quot".
    Friend Sub MarkActive(ByVal acount As Integer, ByVal selected As String, ByVal url As String, ByVal title As String)
        ' Every flag is cleared first, so exactly one account is active afterwards.
        Execute("UPDATE T_Pokopen SET activ_flg = false")
        Execute("UPDATE T_Pokopen SET activ_flg = true WHERE acount = " & acount)
        ' The account number is pasted into the SQL, while the selected text, URL and title go
        ' through parameters and need no escaping.
        Execute("UPDATE T_Pokopen SET select_txt = ?, URL = ?, Title = ? WHERE acount = " & acount, selected, url, title)
    End Sub

    Friend Function MenuKey(ByVal name As String) As RegistryKey
        ' Nothing when the key is absent; tests use that to check that a menu entry is gone.
        Return Registry.CurrentUser.OpenSubKey(MenuExt & name)
    End Function

    ' Runs action, which opens a window; reads that window and closes it, if read left it open.
    ' Returns Nothing when no window opened.
    Friend Function WhileOpen(ByVal action As Action, ByVal read As Func(Of Form, String)) As String
        ' A snapshot of the windows already open, so only a window that action opens counts as
        ' new.
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim seen As String = Nothing
        ' A WinForms timer ticks through the UI message loop, so it fires every 200 ms while
        ' action is blocked in a modal dialog or in the application's own loop.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each window As Form In Application.OpenForms
                                       ' A form that exists but has not been shown yet is skipped
                                       ' until it is visible.
                                       If Not before.Contains(window) AndAlso window.Visible Then
                                           timer.Stop()
                                           ' Stopped before read, because read may itself pump
                                           ' messages (for example by clicking a button) and must
                                           ' not be entered twice.
                                           seen = read(window)
                                           ' read may already have closed the window, for example
                                           ' by pressing Exit. Closing a modal box is what lets
                                           ' action return.
                                           If Not window.IsDisposed Then window.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            ' Blocks until action returns; for a modal window that happens only after the tick
            ' above has closed it.
            action()
        Finally
            ' Stops the timer, so a window that opens later is not caught by this call.
            timer.Dispose()
        End Try
        Return seen
    End Function

    ' The text that a message box shows.
    Friend Function MessageText(ByVal box As Form) As String
        ' Reads a private field of the message box form by reflection, since the box exposes its
        ' text no other way.
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function
End Module
