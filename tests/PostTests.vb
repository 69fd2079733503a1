Imports System.IO

' Update! in the quoter window posts through the stand-in browser, which prints each form that
' goes out: "form <name>", then <field>=<value>.
Public Class PostTests
    Private Shared ReadOnly NL As String = Environment.NewLine
    ''' <summary>
    ''' The body the quoter composes: header, blank line, page title, page URL, blank line, quoted
    ''' selection, blank line, footer. The values come from FreshDatabase and MarkActive. Its lines
    ''' are joined with CRLF, while the printed output uses the platform newline.
    ''' </summary>
    Private Shared ReadOnly Body As String = _
        String.Join(vbCrLf, "Header", "", "Quoted page", "http://quoted.invalid/", "", "quoted text", "", "Footer")

    ' Marks account 1 active as the right-click script does, opens the quoter window and presses
    ' Update!; checks the message shown, if any, and that the window closed; returns what was printed.
    Private Function Post(Optional ByVal trackback As String = "", Optional ByVal message As String = Nothing) As String
        MarkActive(1, "quoted text", "http://quoted.invalid/", "Quoted page")
        Dim printed As New StringWriter()
        Dim standardOutput As TextWriter = Console.Out
        ' Submitted forms print to the console, so output is captured here. Finally restores it
        ' even when an assertion fails.
        Console.SetOut(printed)
        Try
            Using window As New quoter()
                window.Show()
                window.TextBox4.Text = trackback
                ' With message left as Nothing, no box may appear, since WhileOpen then returns
                ' Nothing.
                Assert.Equal(message, WhileOpen(AddressOf window.Button1.PerformClick, AddressOf MessageText))
                Assert.True(window.IsDisposed)
            End Using
        Finally
            Console.SetOut(standardOutput)
        End Try
        Return printed.ToString()
    End Function

    <Fact>
    Public Sub Livedoor_gets_the_title_the_composed_body_and_the_trackback()
        FreshDatabase("Livedoor")
        ' The trackback is typed with spaces around it and comes out trimmed. .save is the submit
        ' input of the test page's form.
        Assert.Equal("form ArticleForm" & NL & "title=Subject" & NL & "body=" & Body & NL & _
                     "trackback_ping_url=http://tb.invalid/" & NL & ".save=Save" & NL, Post(" http://tb.invalid/ "))
    End Sub

    <Fact>
    Public Sub A_login_page_gets_the_account_before_the_post_form_is_filled()
        FreshDatabase("Livedoor")
        ' Every account now starts at the login page. StartsWith checks that the login form is
        ' submitted first and that the article form is filled after it.
        Execute("UPDATE T_Pokopen SET MyURL = ?", PageUrl("login"))
        Assert.StartsWith("form login" & NL & "livedoor_id=id" & NL & "password=pw" & NL & _
                          "form ArticleForm" & NL & "title=Subject" & NL, Post())
    End Sub

    <Theory>
    <InlineData("Yahoo", "f", "title", "content")>
    <InlineData("Hatena", "edit", "title", "body")>
    <InlineData("FC2", "entry", "entry[title]", "entry[body]")>
    <InlineData("Vox", "compose", "post-title", "text")>
    <InlineData("Ameba", "editEntryForm", "entry_title", "entry_text")>
    <InlineData("Cocolog", "entry_form", "title", "text")>
    Public Sub Each_service_gets_title_and_body_into_its_form(ByVal service As String, ByVal form As String, ByVal titleField As String, ByVal bodyField As String)
        FreshDatabase(service)
        ' Contains rather than Equal, since a service's form may print further fields after the
        ' title and body.
        Assert.Contains("form " & form & NL & titleField & "=Subject" & NL & bodyField & "=" & Body & NL, Post())
    End Sub

    <Fact>
    Public Sub A_page_without_the_service_form_gets_the_failure_message()
        FreshDatabase("Livedoor")
        ' The Yahoo page has no Livedoor form, so the quoter shows its failure message, which Post
        ' compares.
        Execute("UPDATE T_Pokopen SET MyURL = ?", PageUrl("yahoo"))
        Post(message:="更新失敗しました。設定情報を再確認してください。")
    End Sub

    <Fact>
    Public Sub An_unknown_service_posts_nothing_and_the_window_closes()
        ' The PAGE value matches no known service: nothing is printed and no message appears, as
        ' Post's default message of Nothing requires.
        FreshDatabase("Nowhere")
        Assert.Equal("", Post())
    End Sub
End Class
