' The program's own start: the application framework's Main, with the arguments a user or the
' right-click script passes.
Public Class StartTests

    <Fact>
    Public Sub With_no_argument_the_Setup_window_opens_and_Exit_ends_the_program()
        FreshDatabase()
        ' Main runs the message loop and returns only when the program ends. WhileOpen's timer
        ' ticks inside that loop and presses Exit (Button2).
        Dim shown As String = WhileOpen(Sub() BlogQuoter.My.MyApplication.Main(New String() {}), _
                                        Function(window)
                                            DirectCast(window, Form1).Button2.PerformClick()
                                            Return window.Text
                                        End Function)
        Assert.Equal("Setup", shown)
        ' Exit must close every form, not just hide the setup window.
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub With_quot_the_quoter_window_shows_the_active_account()
        FreshDatabase("Hatena", "Livedoor")
        ' Only account 2 gets distinct texts, so the window must read the active row, not the
        ' first one.
        Execute("UPDATE T_Pokopen SET S_txt = 'My title', H_txt = 'My header', F_txt = 'My footer' WHERE acount = 2")
        MarkActive(2, "quoted text", "http://quoted.invalid/", "Quoted page")
        ' "quot" opens the quoter instead of Setup. read only reads, so WhileOpen closes the
        ' window, which ends Main.
        Dim shown As String = WhileOpen(Sub() BlogQuoter.My.MyApplication.Main(New String() {"quot"}), _
                                        Function(window) String.Join("|", window.Text, window.Controls("TextBox1").Text, _
                                                                     window.Controls("TextBox2").Text, window.Controls("TextBox3").Text))
        Assert.Equal("BlogQuoter|My title|My header|My footer", shown)
    End Sub

    <Fact>
    Public Sub With_quot_an_active_account_with_an_empty_column_still_opens()
        FreshDatabase("Livedoor")
        ' A NULL subject must show as an empty TextBox1 rather than stop the start, while the
        ' header still comes through.
        Execute("UPDATE T_Pokopen SET S_txt = NULL, activ_flg = true")
        Dim shown As String = WhileOpen(Sub() BlogQuoter.My.MyApplication.Main(New String() {"quot"}), _
                                        Function(window) String.Join("|", window.Controls("TextBox1").Text, window.Controls("TextBox2").Text))
        Assert.Equal("|Header", shown)
    End Sub
End Class
