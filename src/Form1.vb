' Manages account records in an Access database (account.mdb in the startup folder) and, for each
' record, an Internet Explorer context-menu entry that points to a generated script file named
' after the record's acount number. Saving a new record (Button4) validates with ChkNeedText,
' inserts the row, reads back the highest acount, writes the script with CreateHtml and registers
' it with IEContextMenu. Updating (Button6) re-registers the entry when the menu title or folder
' changed, then updates the row. Deleting (Button5) unregisters the entry, deletes the file and
' then the row. Each of these handlers ends by refilling the bound table adapter so the grid shows
' the new state, and str_MyLocation, set on load, is the folder they all share.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' Startup folder, set in Form1_Load before any button handler can run; it locates account.mdb
    ''' and the script files and is saved in MyURL3 as the folder the script was written to.
    ''' </summary>
    Dim str_MyLocation As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        str_MyLocation = Application.StartupPath
        ' Loads every T_Pokopen row into the bound dataset; the save, update and delete handlers
        ' repeat this fill to refresh the display.
        Me.T_PokopenTableAdapter.Fill(Me.TestDataSet.T_Pokopen)

    End Sub

    Private Sub T_PokopenBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub T_PokopenDataGridView_RowEnter(ByVal sender As System.Object, _
                                               ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles T_PokopenDataGridView.RowEnter

    End Sub

    ''' <summary>
    ''' Validation codes from ChkNeedText decide whether to go on: 0 and 3 (no account number yet,
    ''' which is the state of a new record) fall through to the insert, as do the empty cases 4 and
    ''' 5; every other code shows a message, moves focus where it applies, and leaves.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Select Case ChkNeedText()
            Case 0 'OK
                '特に何も無い
            Case 1
                MessageBox.Show("サービス(プロバイダ)が選択されていません", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                '未選択...ってFocusはGETAVeみたい
                ListBox1.Select()
                Exit Sub
            Case 2
                MessageBox.Show("URLを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                MyURLTextBox.Focus()
                Exit Sub
            Case 3
            Case 4
            Case 5
            Case 6
                MessageBox.Show("ログインIDを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                MyIDTextBox.Focus()
                Exit Sub
            Case 7
                MessageBox.Show("パスワードを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                MyPWTextBox.Focus()
                Exit Sub
            Case 8
                ''右クリックメニューの表示が空だったら
                MessageBox.Show("右クリックメニューのタイトルを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.ContextTextBox.Focus()
                Exit Sub
            Case 9 'NG
                MessageBox.Show("なんかエラーっぽいです。再挑戦してください", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Case Else
                MessageBox.Show("なんかエラーっぽいです。再挑戦してください", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select
        ' The database sits in the startup folder, whatever the current directory.
        Using conn2 As OleDbConnection _
            = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & str_MyLocation & "\account.mdb")

            Dim command2 As OleDbCommand = conn2.CreateCommand()
            ' OleDb binds ? placeholders by the order parameters are added, not by their names, so
            ' the AddWithValue calls below must stay in column order.
            command2.CommandText = "INSERT INTO T_pokopen " _
                                 & "(PAGE, MyURL, S_txt, H_txt, F_txt, MyID, MyPW, MyURL2, MyURL3 ) " _
                                 & "VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?)"
            command2.Parameters.AddWithValue("@PAGE", Me.ListBox1.Text)
            command2.Parameters.AddWithValue("@MyURL", Me.MyURLTextBox.Text)
            command2.Parameters.AddWithValue("@S_txt", Me.S_txtTextBox.Text)
            command2.Parameters.AddWithValue("@H_txt", Me.H_txtTextBox.Text)
            command2.Parameters.AddWithValue("@F_txt", Me.F_txtTextBox.Text)
            command2.Parameters.AddWithValue("@MyID", Me.MyIDTextBox.Text)
            command2.Parameters.AddWithValue("@MyPW", Me.MyPWTextBox.Text)
            command2.Parameters.AddWithValue("@MyURL2", Me.ContextTextBox.Text)
            command2.Parameters.AddWithValue("@MyURL3", str_MyLocation)
            ''つっこんでください。
            conn2.Open()
            command2.ExecuteReader()
            conn2.Close()

            command2.Parameters.Clear()
            ' The new row is taken to be the one with the highest acount: the derived table T_P2
            ' supplies that maximum and the join returns the matching row, whose acount becomes
            ' the file name and part of the menu key.
            command2.CommandText = "SELECT T_Pokopen.acount, T_Pokopen.PAGE, T_Pokopen.MyURL2 " _
                & "FROM T_Pokopen, (SELECT Max(T_Pokopen.acount) AS M_acount FROM T_Pokopen) AS T_P2 " _
                & "WHERE (T_Pokopen.acount=M_acount)"

            conn2.Open()
            Dim sdr3 As OleDbDataReader = command2.ExecuteReader()
            command2.Dispose()
            Dim pagestr As String = String.Empty
            Dim acount As Long
            sdr3.Read()
            pagestr = sdr3.Item("MyURL2").ToString()
            acount = CLng(sdr3.Item("acount").ToString())

            ' CreateHtml takes a String, so the Long is converted; for acount 12 the file written
            ' is the startup folder plus \12.html.
            If CreateHtml(acount) = False Then Exit Sub
            ' The menu key is "&" plus acount plus title, e.g. acount 12 with title Quote gives
            ' &12Quote; the number keeps keys distinct when two records share a title.
            If IEContextMenu("&" & acount & pagestr, str_MyLocation & "\" & acount & ".html", True) = False Then
                MessageBox.Show("エラーです", "エラー！", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        End Using

        ' Refill so the new row, with its assigned acount, appears in the grid and bound text
        ' boxes.
        Me.T_PokopenTableAdapter.Fill(Me.TestDataSet.T_Pokopen)


    End Sub

    ''' <summary>
    ''' Deletes the current record in this order: unregister the menu entry, delete the script file,
    ''' delete the row; if the registry step fails, nothing else is removed.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Validate()
        ' Validate commits pending edits in the focused control; with no rows there is no current
        ' record, so nothing is deleted.
        If Me.T_PokopenBindingSource.Count = 0 Then Exit Sub
        ' Uses URLTextBox, the stored title, rather than ContextTextBox, so the key removed is the
        ' one registered at save time even if the user has edited the title box.
        If IEContextMenu("&" & AcountTextBox.Text & URLTextBox.Text, _
                                           str_MyLocation & "\" & AcountTextBox.Text & ".html", False) = False Then
            MessageBox.Show("エラーです", "エラー！", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Using conn2 As OleDbConnection _
            = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & str_MyLocation & "\account.mdb")
            Dim command2 As OleDbCommand = conn2.CreateCommand()

            'まずはhtmlファイルを削除
            Dim strHtml As String = str_MyLocation & "\" & AcountTextBox.Text & ".html"
            ' File.Delete does not throw when the file is absent, so a missing script does not
            ' stop the row deletion.
            System.IO.File.Delete(strHtml)

            'で、登録内容を削除（コマンドプロンプトみてたらどうも先にdelしない限り上書きに行くみたい。恐ろしや)
            command2.CommandText = "DELETE FROM T_pokopen WHERE acount = ?"
            ' CLng throws on a non-numeric account box, after the menu entry and file have already
            ' been removed.
            command2.Parameters.AddWithValue("@acount", CLng(AcountTextBox.Text))
            conn2.Open()
            command2.ExecuteReader()
        End Using
        'ここはＤＡＯじゃないからね
        Me.T_PokopenTableAdapter.Fill(Me.TestDataSet.T_Pokopen)

    End Sub

    Private Sub PAGETextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAGETextBox.TextChanged
        ' Setting ListBox.Text selects the list item with matching text, so moving to another
        ' record selects its service in ListBox1.
        Me.ListBox1.Text = Me.PAGETextBox.Text
    End Sub

    ''' <summary>
    ''' Updates the current record. Code 3 (empty account box) means there is no existing row to
    ''' update, so the work is handed to Button4_Click, which inserts instead.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'エラーチェック
        Select Case ChkNeedText()
            Case 0 'OK
                    '特に何も無い
            Case 1 '未選択
                MessageBox.Show("サービス(プロバイダ)が選択されていません", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                '未選択...ってFocusはGETAVeみたい
                ListBox1.Select()
                Exit Sub
            Case 2
                MessageBox.Show("URLを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.MyURLTextBox.Focus()
                Exit Sub
            Case 4
            Case 5
            Case 6
                MessageBox.Show("ログインIDを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                MyIDTextBox.Focus()
                Exit Sub
            Case 7
                MessageBox.Show("パスワードを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                MyPWTextBox.Focus()
                Exit Sub
            Case 8
                ''右クリックメニューの表示が空だったら
                MessageBox.Show("右クリックメニューのタイトルを入力してください", "入力必須", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.ContextTextBox.Focus()
                Exit Sub
            Case 9
                MessageBox.Show("なんかエラーっぽいです。再挑戦してください", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Case 3
                Button4_Click(Button4, New System.EventArgs)
                Exit Sub
            Case Else
                MessageBox.Show("なんかエラーっぽいです。再挑戦してください", "エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select

        ''コンテキスト表示が違ったらレジストリを書き換える
        If URLTextBox.Text <> ContextTextBox.Text Then
            ''LocalPathを確認
            If Len(Dir$(str_MyLocation & "\" & AcountTextBox.Text & ".html")) = 0 Then
                ''もしファイルなかったらファイル作ってやる。
                If CreateHtml(AcountTextBox.Text) = False Then Exit Sub '作成に失敗したら諦め
            End If
            ''とりあえず旧データ削除
            If IEContextMenu("&" & AcountTextBox.Text & URLTextBox.Text, _
                        LocalPathTextBox.Text & "\" & AcountTextBox.Text & ".html", False) = False Then
                MessageBox.Show("エラーです", "エラー！", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If IEContextMenu("&" & AcountTextBox.Text & ContextTextBox.Text, _
                        str_MyLocation & "\" & AcountTextBox.Text & ".html", True) = False Then
                MessageBox.Show("エラーです", "エラー！", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        Else
            ''Contextは変えないがローカルパスが変わった場合
            If LocalPathTextBox.Text <> str_MyLocation Then
                ''ファイルを作り直す。
                If CreateHtml(AcountTextBox.Text) = False Then Exit Sub '作成に失敗したら諦め
                If IEContextMenu("&" & AcountTextBox.Text & ContextTextBox.Text, _
                        str_MyLocation & "\" & AcountTextBox.Text & ".html", True) = False Then
                    MessageBox.Show("エラーです", "エラー！", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                    MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

        End If
        Using conn2 As OleDbConnection _
                   = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & str_MyLocation & "\account.mdb")
            Dim command2 As OleDbCommand = conn2.CreateCommand()

            command2.CommandText = "UPDATE T_pokopen SET PAGE = ?, MyURL = ?, S_txt = ?, H_txt = ?, " _
                                 & "F_txt = ?, MyID = ?, MyPW = ?, MyURL2 = ?, MyURL3 = ? " _
                                 & "WHERE acount = ?"
            command2.Parameters.AddWithValue("@PAGE", Me.ListBox1.Text)
            command2.Parameters.AddWithValue("@MyURL", Me.MyURLTextBox.Text)
            command2.Parameters.AddWithValue("@S_txt", Me.S_txtTextBox.Text)
            command2.Parameters.AddWithValue("@H_txt", Me.H_txtTextBox.Text)
            command2.Parameters.AddWithValue("@F_txt", Me.F_txtTextBox.Text)
            command2.Parameters.AddWithValue("@MyID", Me.MyIDTextBox.Text)
            command2.Parameters.AddWithValue("@MyPW", Me.MyPWTextBox.Text)
            command2.Parameters.AddWithValue("@MyURL2", Me.ContextTextBox.Text)
            command2.Parameters.AddWithValue("@MyURL3", str_MyLocation)
            ' acount is added last to match the WHERE placeholder, the tenth in order.
            command2.Parameters.AddWithValue("@acount", CLng(AcountTextBox.Text))
            conn2.Open()
            command2.ExecuteReader()
        End Using

        Me.T_PokopenTableAdapter.Fill(Me.TestDataSet.T_Pokopen)
    End Sub
    ''' <summary>
    ''' Adds (AddorDell True) or removes the per-user IE context-menu entry named strItemname and
    ''' returns True on success. An empty name returns False without touching the registry, adding
    ''' succeeds only when strScriptpath names an existing file, and any registry exception yields
    ''' False.
    ''' </summary>
    Public Function IEContextMenu(ByRef strItemname As String, _
                                         ByRef strScriptpath As String, _
                                         ByRef AddorDell As Boolean) As Boolean
        Dim oReg As RegistryKey
        Dim blnResult As Boolean

        blnResult = False

        If Len(strItemname) <> 0 Then

            'レジストリにメニューの登録 true->追加する、false->削除する
            If AddorDell = True Then
                'レジストリにメニューを登録
                Try
                    ' Dir$ with attribute 0 matches normal files; when it finds nothing, no key is
                    ' created and the result stays False.
                    If Len(Dir$(strScriptpath, 0)) <> 0 Then
                        oReg = Registry.CurrentUser. _
                            CreateSubKey("Software\Microsoft\Internet Explorer\MenuExt\" & _
                                            strItemname)
                        With oReg
                            ' The key's default value is the script path IE runs when the menu
                            ' item is chosen.
                            .SetValue("", strScriptpath) 'メニュー内容
                            .SetValue("contexts", 16)   'コンテクストメニュー(16)
                            .Close()
                        End With
                        blnResult = True
                    End If
                Catch ex As Exception
                    blnResult = False
                End Try

                'レジストリを削除
            Else
                Try
                    ' With throwOnMissingSubKey False, deleting a key that is not there still
                    ' returns True.
                    Registry.CurrentUser. _
                      DeleteSubKey("Software\Microsoft\Internet Explorer\MenuExt\" & _
                                    strItemname, False)
                    blnResult = True
                Catch ex As Exception
                    blnResult = False
                End Try
            End If
        End If


        Return blnResult

    End Function

    ''こいつぁ、スクリプトであって、htmlじゃないぞ。

    Private Function CreateHtml(ByRef Filenum As String) As Boolean
        ' Writes a VBScript page named after the account number, which IE runs from the context
        ' menu; Filenum is spliced into the script's SQL as a numeric literal. Only
        ' ApplicationException is caught, so I/O errors leave the method instead of returning
        ' False.
        Try
            ' Code page 932 writes the Japanese text in the script as Shift JIS. False overwrites
            ' any existing file. The file is written to the startup folder, where the registered
            ' path points.
            Dim sw As New StreamWriter(str_MyLocation & "\" & Filenum & ".html", _
                                   False, System.Text.Encoding.GetEncoding(932)) '「Shift JIS」 = コード番号 932
            Dim strwork As String
            strwork = "<SCRIPT LANGUAGE=""VBScript"">" & vbCrLf
            strwork = strwork & "Dim strSelText '選択されている文字列を格納する変数" & vbCrLf
            strwork = strwork & "Dim strOpenUrl '開く URL 文字列を格納する変数" & vbCrLf
            strwork = strwork & "Dim strUrl" & vbCrLf
            strwork = strwork & "Dim strTitle" & vbCrLf
            strwork = strwork & "Dim strPath" & vbCrLf
            strwork = strwork & "'カレントディレクトリの取得" & vbCrLf
            strwork = strwork & "intNum=InStrRev(location.href,""/"",-1)" & vbCrLf
            strwork = strwork & "strPath=Left(location.href,intNum)" & vbCrLf
            strwork = strwork & "strPath=Replace(Replace(Replace(strPath,""file:///"","""")," _
                & """/"",""\""),""%20"","" "")" & vbCrLf

            strwork = strwork & "'選択されている文字列を取得" & vbCrLf
            strwork = strwork & "'external.menuArguments が親ウィンドウ(選択されている文字列のあるウィンドウ)" & vbCrLf

            ' external.menuArguments is the window the menu was opened on; the selection, URL and
            ' title are all read from its document.
            strwork = strwork & "strSelText = external.menuArguments.document.selection.createRange().text" & vbCrLf

            ''ここが最大の注意点
            strwork = strwork & "strUrl = external.menuArguments.document.url" & vbCrLf
            strwork = strwork & "strTitle = external.menuArguments.document.title" & vbCrLf

            strwork = strwork & "Dim dbe, db, tdfs" & vbCrLf
            strwork = strwork & "'だおっす" & vbCrLf
            strwork = strwork & "Set dbe = CreateObject(""DAO.DBEngine.36"")" & vbCrLf
            strwork = strwork & "'カレントディレクトリにaccount.mdbがあると信じて開く" & vbCrLf
            ' account.mdb is opened from the script's own folder, which is why the script is
            ' written beside the database.
            strwork = strwork & "Set db = dbe.Workspaces(0).OpenDatabase(strPath & ""account.mdb"", False)" & vbCrLf
            strwork = strwork & "'いったん全てのアカウントのフラグを初期化して、該当のフラグだけ立てておく" & vbCrLf
            ' Clears activ_flg on every row and then sets it for this account only, so afterwards
            ' the flagged row is the one whose menu entry was used.
            strwork = strwork & "db.Execute(""UPDATE T_Pokopen SET activ_flg = false"")" & vbCrLf
            strwork = strwork & "db.Execute(""UPDATE T_Pokopen SET activ_flg = true WHERE acount = " & Filenum & """)" & vbCrLf
            strwork = strwork & "'選択文字を格納" & vbCrLf
            ' Single quotes are doubled before the text goes into the SQL literal, so text such as
            ' it's stays one string value.
            strwork = strwork & "db.Execute(""UPDATE T_Pokopen SET select_txt = '"" & Replace(strSelText, ""'"", ""''"") & ""' WHERE acount = " & Filenum & """)" & vbCrLf
            strwork = strwork & "'URLを格納" & vbCrLf
            strwork = strwork & "db.Execute(""UPDATE T_Pokopen SET URL = '"" & Replace(strUrl, ""'"", ""''"") & ""' WHERE acount = " & Filenum & """)" & vbCrLf
            strwork = strwork & "'タイトルを格納" & vbCrLf
            strwork = strwork & "db.Execute(""UPDATE T_Pokopen SET Title = '"" & Replace(strTitle, ""'"", ""''"") & ""' WHERE acount = " & Filenum & """)" & vbCrLf

            strwork = strwork & "'アプリもカレントにあると期待してコマンドを発行する" & vbCrLf
            strwork = strwork & "Dim objwsh" & vbCrLf
            strwork = strwork & "Set objwsh = CreateOBject(""wscript.shell"")" & vbCrLf
            ' Wraps the executable path in chr(34) so folders with spaces still work, and passes
            ' the argument quot; Run does not wait for the program by default.
            strwork = strwork & "strPath = chr(34) & strPath & ""BlogQuoter.exe"" & chr(34) & "" quot""" & vbCrLf
            strwork = strwork & "objwsh.Run strPath" & vbCrLf
            strwork = strwork & "</SCRIPT>"

            sw.Write(strwork)
            sw.Close()
            Return True
        Catch ex As System.ApplicationException
            '例外が発生した時の処理
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns a code for the first required field found empty, checked in this order: service 1,
    ''' URL 2, login ID 6, password 7, menu title 8, account number 3. It returns 0 when all are
    ''' filled and 9 on ApplicationException. The account check comes last, so a new record with no
    ''' number still gets every other check before the callers treat 3 as an insert.
    ''' </summary>
    Private Function ChkNeedText() As Byte
        Try
            If Me.ListBox1.Text = "" Then
                Return 1
            End If
            If Me.MyURLTextBox.Text = "" Then
                Return 2
            End If
            If Me.MyIDTextBox.Text = "" Then
                Return 6
            End If
            If Me.MyPWTextBox.Text = "" Then
                Return 7
            End If
            If Me.ContextTextBox.Text = "" Then
                Return 8
            End If
            If Me.AcountTextBox.Text = "" Then
                Return 3
            End If
            Return 0
        Catch ex As System.ApplicationException
            '例外が発生した時の処理
            Return 9
        End Try

    End Function

    ''URLのテキストが変わったら表示も変わる
    Private Sub AcountTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcountTextBox.TextChanged
        ' Runs whenever the account number changes, e.g. on moving to another record, and resets
        ' the editable title to the stored one, so Button6 sees no title change unless the user
        ' edits it.
        Me.ContextTextBox.Text = Me.URLTextBox.Text
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows the version dialog modally, with this form as its owner.
        Dim Dialog As New VerInfoDialog
        Dialog.ShowDialog(Me)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Ends the application's message loop, which closes all open forms.
        Application.Exit()
    End Sub
End Class
