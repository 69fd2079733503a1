Imports System.IO
Imports System.Text

''' <summary>
''' Drives the setup window Form1 directly: each test builds a database, opens the form, presses its
''' buttons, then checks the table, the 1.html script and the HKCU menu entry.
''' </summary>
Public Class SetupTests

    Private Function OpenSetup() As Form1
        ' Show runs the form's Load, which fills the grid from account.mdb, so the database must
        ' be prepared before this call.
        Dim setup As New Form1()
        setup.Show()
        Return setup
    End Function

    <Fact>
    Public Sub Lists_the_accounts_when_it_opens()
        FreshDatabase("Hatena", "FC2")
        Using setup As Form1 = OpenSetup()
            Assert.Equal(2, setup.T_PokopenDataGridView.Rows.Count)
            ' Rows(1) is the second service given to FreshDatabase, so rows appear in insertion
            ' order.
            Assert.Equal("Menu FC2", setup.T_PokopenDataGridView.Rows(1).Cells("MyURL2").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Selecting_a_row_shows_its_service_and_menu_title()
        FreshDatabase("Hatena", "FC2")
        Using setup As Form1 = OpenSetup()
            ' Moving the current cell is what fills ListBox1 and ContextTextBox from that row.
            setup.T_PokopenDataGridView.CurrentCell = setup.T_PokopenDataGridView.Rows(1).Cells(0)
            Assert.Equal("FC2", setup.ListBox1.Text)
            Assert.Equal("Menu FC2", setup.ContextTextBox.Text)
        End Using
    End Sub

    Private Sub Fill(ByVal setup As Form1, ByVal menuTitle As String)
        ' Setting a list box's Text selects the item with that text.
        setup.ListBox1.Text = "Livedoor"
        setup.MyURLTextBox.Text = "http://blog.invalid/post"
        setup.MyIDTextBox.Text = "me"
        setup.MyPWTextBox.Text = "secret"
        setup.ContextTextBox.Text = menuTitle
    End Sub

    ' Started by the right-click script, the program's current directory is not its own folder.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub New_registration_adds_the_row_script_and_menu_entry(ByVal startedElsewhere As Boolean)
        FreshDatabase()
        ' Leaves Folder, as happens when the right-click script starts the program. The row and
        ' 1.html must still be written to Folder.
        If startedElsewhere Then Environment.CurrentDirectory = Path.GetTempPath()
        Using setup As Form1 = OpenSetup()
            Fill(setup, "Quote it")
            Assert.Null(WhileOpen(Sub() setup.Button4.PerformClick(), AddressOf MessageText))
            Assert.Equal(1, setup.T_PokopenDataGridView.Rows.Count)
        End Using
        Assert.Equal("Livedoor|me|Quote it", String.Join("|", Rows("SELECT PAGE, MyID, MyURL2 FROM T_Pokopen WHERE acount = 1")(0)))
        ' Read as code page 932 (Shift-JIS), the encoding the program writes the script in; any
        ' other encoding would garble the Japanese text checked next.
        Dim script As String = File.ReadAllText(Path.Combine(Folder, "1.html"), Encoding.GetEncoding(932))
        Assert.Contains("選択されている文字列", script)
        ' The doubled quote is one literal quote in the script. It ends the SQL right after the
        ' number, so acount = 1 cannot also match 10 or 11.
        Assert.Contains("SET activ_flg = true WHERE acount = 1""", script)
        Using key = MenuKey("&1Quote it")
            Assert.Equal(Folder & "\1.html", key.GetValue(""))
            Assert.Equal(16, key.GetValue("contexts"))
        End Using
        ' Registry keys outlive the test, so each test that creates one deletes it.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(MenuExt & "&1Quote it")
    End Sub

    <Fact>
    Public Sub A_missing_url_is_asked_for_and_nothing_is_added()
        FreshDatabase()
        Using setup As Form1 = OpenSetup()
            Fill(setup, "Quote it")
            ' Only the URL is emptied, so the message comes from the URL check alone.
            setup.MyURLTextBox.Text = ""
            Assert.Equal("URLを入力してください", WhileOpen(Sub() setup.Button4.PerformClick(), AddressOf MessageText))
        End Using
        Assert.Empty(Rows("SELECT * FROM T_Pokopen"))
    End Sub

    <Fact>
    Public Sub Update_moves_the_menu_entry_to_a_new_title()
        FreshDatabase()
        Using setup As Form1 = OpenSetup()
            Fill(setup, "Old")
            ' Button4 registers the account and makes it the current row; Button6 then updates
            ' that row.
            setup.Button4.PerformClick()
            setup.ContextTextBox.Text = "New"
            setup.S_txtTextBox.Text = "Subject 2"
            setup.Button6.PerformClick()
            Assert.Equal("New", setup.URLTextBox.Text)
        End Using
        Assert.Equal("New|Subject 2", String.Join("|", Rows("SELECT MyURL2, S_txt FROM T_Pokopen")(0)))
        ' The old key must be removed, not left beside the new one.
        Assert.Null(MenuKey("&1Old"))
        Using key = MenuKey("&1New")
            Assert.Equal(Folder & "\1.html", key.GetValue(""))
        End Using
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(MenuExt & "&1New")
    End Sub

    <Fact>
    Public Sub Update_with_no_current_row_registers_a_new_account()
        FreshDatabase()
        Using setup As Form1 = OpenSetup()
            Fill(setup, "Fresh")
            ' No Button4 press first, so there is no current row, and Button6 registers the
            ' account instead.
            setup.Button6.PerformClick()
        End Using
        Assert.Single(Rows("SELECT * FROM T_Pokopen"))
        Assert.NotNull(MenuKey("&1Fresh"))
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(MenuExt & "&1Fresh")
    End Sub

    <Fact>
    Public Sub Delete_removes_the_menu_entry_script_and_row()
        FreshDatabase()
        Using setup As Form1 = OpenSetup()
            Fill(setup, "Gone")
            setup.Button4.PerformClick()
            ' A relative path, which works because FreshDatabase made Folder the current
            ' directory.
            Assert.True(File.Exists("1.html"))
            ' Button5 removes the row, its script and its menu key, so this test has no key left
            ' to delete.
            setup.Button5.PerformClick()
            Assert.Equal(0, setup.T_PokopenDataGridView.Rows.Count)
        End Using
        Assert.Null(MenuKey("&1Gone"))
        Assert.False(File.Exists("1.html"))
        Assert.Empty(Rows("SELECT * FROM T_Pokopen"))
    End Sub

    <Fact>
    Public Sub Version_opens_its_dialog()
        FreshDatabase()
        Using setup As Form1 = OpenSetup()
            ' The dialog is the only new visible form. Label1 is read before WhileOpen closes it.
            Dim shown As String = WhileOpen(Sub() setup.Button1.PerformClick(), Function(dialog) dialog.Controls("Label1").Text)
            Assert.StartsWith("BlogQuoter Version ", shown)
        End Using
    End Sub
End Class
