' Posts one blog entry by driving a visible Internet Explorer instance through COM automation. On
' load, the form reads the active row of T_Pokopen in account.mdb, which sits next to the
' executable. That row fills the three text boxes and the fields for the quoted title, URL and
' excerpt, the account URL, the credentials and the provider key. Clicking Button1 picks a posting
' routine by provider key; each routine opens the account URL, logs in when the posting form is
' absent, builds the body, fills and submits the form, then quits the browser. The form closes
' after every attempt, whatever the result.
Imports System.Data.OleDb
Imports System.Threading
Public Class quoter
	'DBファイルからとってきた変数、変数入れておくとこ宣言
	Dim cn As New OleDbConnection()
	Dim cmd As New OleDbCommand()
	Dim rs As OleDbDataReader
	Dim currentFolder As String
	''' <summary>
	''' Account URL, login ID and password from the database row; the URL is opened first and, after
	''' a login, most routines open it again.
	''' </summary>
	Dim str_MyURL As String
	Dim str_MyID As String
	Dim str_MyPW As String
	''' <summary>
	''' Title (S), head (H) and foot (F) texts, copied from TextBox1, TextBox2 and TextBox3 just
	''' before the post form is filled.
	''' </summary>
	Dim str_H As String
	Dim str_F As String
	Dim str_S As String
	''' <summary>
	''' Quoted excerpt, source title and source URL, set only by the load handler and placed between
	''' head and foot unless Shift was held.
	''' </summary>
	Dim str_inyo As String
	Dim str_intitle As String
	Dim str_inURL As String
	''' <summary>
	''' Body built by each posting routine from the head, quote and foot texts.
	''' </summary>
	Dim str_contents As String
	''' <summary>
	''' Provider key from the PAGE column; it selects the branch in the click handler.
	''' </summary>
	Dim str_provider As String
	''' <summary>
	''' Trackback text from TextBox4; it is sent only when it is not blank.
	''' </summary>
	Dim str_trackback As String

	Public openflg As Boolean




	''' <summary>
	''' Holding Shift while clicking posts only the head and foot, leaving out the quoted title, URL
	''' and excerpt. This runs on the UI thread, so the form does not respond while the browser is
	''' driven and the one-second polls run.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Dim no_target As Boolean = False
		If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
			no_target = True
		End If

		' A key that matches no case posts nothing and just closes the form. This includes the
		' case where no active row was loaded and the key was never set.
		Select Case str_provider
			Case "Yahoo"
				If Func_Yahoo(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
			Case "Livedoor"
				If Func_Livedoor(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
			Case "Hatena"
				If Func_Hatena(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
			Case "FC2"
				If Func_FC2(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
			Case "Vox"
				If Func_Vox(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
			Case "Ameba"
				If Func_Ameba(no_target) = False Then
					MsgBox("更新失敗しました。設定情報を再確認してください。", vbOKOnly + vbCritical)
				End If
				' After the Ameba routine, every shell window showing an HTML document whose title
				' equals the posting-complete page title is closed. The TypeName check skips
				' windows without an HTML document before the title is read.
				Dim appshell As Object
				appshell = CreateObject("Shell.Application")
				Dim shellWindow As Object
				For Each shellWindow In appshell.Windows
					'すべてのHTMLDocumentへの参照を取得
					If TypeName(shellWindow.document) = "HTMLDocument" Then
						' ドキュメントのtitleを調べる
						If shellWindow.document.Title = "記事投稿完了｜Ameba by CyberAgent [アメブロ]" Then
							' タイトルが一致するとき、終了する
							shellWindow.quit()
						End If
					End If
				Next
				appshell = Nothing
			Case "Cocolog"
				If Func_Cocolog(no_target) = False Then
					MsgBox("おいこら書き込み失敗したぞ", vbCritical + vbOKOnly)
				End If

		End Select

		' The form closes on success and failure alike.
		Me.Close()
	End Sub

	''' <summary>
	''' Every row with activ_flg True is read in turn and overwrites the previous values, so the
	''' last active row returned wins. With no active row, the text boxes and fields keep their
	''' initial values.
	''' </summary>
	Private Sub quoter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Using cn As OleDbConnection = New OleDbConnection
			Dim cmd As OleDbCommand

			Dim currentFolder As String = System.Windows.Forms.Application.StartupPath

			' Jet 4.0 provider; the data source is account.mdb in the folder that holds the
			' executable.
			cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + _
			currentFolder + "\account.mdb"

			cn.Open()
			cmd = cn.CreateCommand()
			cmd.CommandText = "SELECT * FROM T_Pokopen WHERE activ_flg = True"

			' The reader goes into the class field rs, not a local.
			rs = cmd.ExecuteReader

			While rs.Read()
				TextBox1.Text = rs.Item("S_txt").ToString()
				TextBox2.Text = rs.Item("H_txt").ToString()
				TextBox3.Text = rs.Item("F_txt").ToString()
				str_inyo = rs("select_txt").ToString()
				str_intitle = rs("Title").ToString()
				str_inURL = rs("URL").ToString()
				str_MyURL = rs.Item("MyURL").ToString()
				str_MyID = rs.Item("MyID").ToString()
				str_MyPW = rs.Item("MyPW").ToString()
				str_provider = rs.Item("PAGE").ToString()
			End While
		End Using
	End Sub


	''' <summary>
	''' Returns True once the entry form is submitted and the resulting page reports complete.
	''' Returns False if any late-bound call throws, for example when a named form element is
	''' missing. innashi is the Shift state passed by the click handler.
	''' </summary>
	Private Function Func_Livedoor(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Try
			' A new, visible browser is created for every post and quit in the Finally block.
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			' Waits until the browser is no longer busy, then until ReadyState reaches 4
			' (complete), polling once a second; the same pair follows each navigation or submit.
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			' Reading the title element is a probe. If it exists, the posting form is already
			' shown; if the access throws, the page is taken to be the login form, whose first
			' form is filled and submitted.
			Try
				Trace.WriteLine(ie.document.all.title)
			Catch ex As Exception
				ie.document.all.livedoor_id.Value = str_MyID
				ie.document.all.password.Value = str_MyPW
				ie.document.forms(0).Submit()
			End Try

			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text


			' Example with head A, foot Z, source title T, URL U and excerpt Q: with innashi the
			' body is A, CRLF, Z; otherwise it is A, blank line, T, U, blank line, Q, blank line,
			' Z.
			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If


			ie.document.ArticleForm.title.value = str_S
			ie.document.ArticleForm.body.value = str_contents
			' Only a non-blank trackback is written, and it is written trimmed, so "  x  " becomes
			' "x".
			If Trim(str_trackback) <> "" Then
				ie.document.ArticleForm.trackback_ping_url.value = Trim(str_trackback)
			End If
			'投稿ボタンを押す
			ie.document.ArticleForm(".save").Click()

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)

				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			' Reached only when no call above threw; the page reached after the save is not
			' otherwise checked.
			blResult = True
		Catch ex As Exception
			blResult = False
		Finally
			' Runs on both success and failure, so the browser is quit and its COM reference
			' released before returning. ie is Nothing only if CreateObject failed.
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function


	''' <summary>
	''' Same flow as the Livedoor routine. Here the login fields are username and passwd and the
	''' entry form is named f; after a login the account URL is not opened again.
	''' </summary>
	Private Function Func_Yahoo(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				Trace.WriteLine(ie.document.all.title)
			Catch ex As Exception
				ie.document.all.username.Value = str_MyID
				ie.document.all.passwd.Value = str_MyPW
				ie.document.forms(0).Submit()
			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text


			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If

			ie.document.f.title.value = str_S
			ie.document.all.content.value = str_contents
			If Trim(str_trackback) <> "" Then
				ie.document.f.sendtb.value = Trim(str_trackback)
			End If
			ie.document.f.Submit()
			' After f is submitted, the page script submitAll is run through a javascript:
			' navigation. Both steps happen before any wait.
			ie.navigate2("javascript:submitAll()") '強制保存コマンド発行

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)

				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			blResult = True
		Catch ex As Exception
			blResult = False
		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function

	''' <summary>
	''' When the probe fails, it goes to the fixed login URL, signs in with the name and password
	''' fields, then opens the account URL again. The waits after the probe then land on the posting
	''' form named edit.
	''' </summary>
	Private Function Func_Hatena(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				Trace.WriteLine(ie.document.all.title)
			Catch ex As Exception
				' The login page is opened explicitly here rather than being assumed to be the
				' page already shown.
				ie.navigate2("https://www.hatena.ne.jp/login")
				Do Until ie.Busy <> True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				ie.document.all.name.Value = str_MyID
				ie.document.all.password.Value = str_MyPW
				ie.document.forms(0).Submit()

				Do Until ie.Busy <> True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				'投稿ページに戻る
				ie.navigate2(str_MyURL)
			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text


			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If


			ie.document.edit.title.value = str_S
			ie.document.edit.body.value = str_contents
			If Trim(str_trackback) <> "" Then
				ie.document.edit.tburl.value = Trim(str_trackback)
			End If

			' Submitting edit sends title, body and optional trackback together.
			ie.document.edit.Submit()

			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			blResult = True
		Catch ex As Exception
			blResult = False
		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function

	''' <summary>
	''' The probe reads entry[title]. The value is only traced when empty; the read itself is what
	''' detects the login page, because it throws when the element is absent.
	''' </summary>
	Private Function Func_FC2(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				If ie.document.all("entry[title]").value = "" Then
					Trace.WriteLine(ie.document.all("entry[title]").value)
				End If
			Catch ex As Exception
				' Login fills id and pass and clicks the element named submit, then the account
				' URL is opened again.
				ie.document.all.id.Value = str_MyID
				ie.document.all.pass.Value = str_MyPW
				ie.document.all.submit.Click()

				Do While ie.Busy = True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				'投稿ページに戻る

				ie.Navigate2(str_MyURL)
			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop


			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text


			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If

			ie.document.all("entry[title]").value = str_S
			ie.document.all("entry[body]").value = str_contents

			If Trim(str_trackback) <> "" Then
				ie.document.all("entry[sendtb]").value = Trim(str_trackback)
			End If
			' The form named entry holds the fields set just above.
			ie.document.entry.Submit()

			Do While ie.Busy = True '1000ms = 1秒待つ
				System.Threading.Thread.Sleep(1000)
			Loop


			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			blResult = True
		Catch ex As Exception
			blResult = False
		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult
	End Function

	''' <summary>
	''' The probe reads post-title. The login fields are in the second form, index 1, and after
	''' signing in the account URL is opened again.
	''' </summary>
	Private Function Func_Vox(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				If ie.document.all("post-title").value = "" Then
					Trace.WriteLine(ie.document.all("post-title").value)
				End If

			Catch ex As Exception

				ie.document.forms(1).username.Value = str_MyID
				ie.document.forms(1).password.Value = str_MyPW

				ie.document.forms(1).submit()

				Do While ie.Busy = True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				'投稿ページに戻る
				ie.Navigate2(str_MyURL)
			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text

			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If

			ie.document.all("post-title").value = str_S
			' The body field is found by id, while the title field is looked up by name or id
			' through all.
			ie.document.getElementById("compose-entry-Text").value = str_contents

			Dim targetInputElement As Object

			' Saving clicks the first input element whose value is 保存. If no such button exists,
			' nothing is clicked, yet the waits still run and True is returned.
			For Each targetInputElement In ie.Document.All
				If TypeName(targetInputElement) = "HTMLInputElement" Then
					If targetInputElement.value = "保存" Then
						targetInputElement.Click()
						Exit For
					End If
				End If
			Next

			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			blResult = True
		Catch ex As Exception
			blResult = False

		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function
	''' <summary>
	''' Probes entry_title, logs in through user_name, password and login_button, then opens the
	''' account URL again. The body goes into the element with id entryTextArea.
	''' </summary>
	Private Function Func_Ameba(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Dim targetInputElement As Object = Nothing
		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				If ie.document.all.entry_title.value = "" Then
					Trace.WriteLine(ie.document.all.entry_title.value)
				End If
			Catch ex As Exception

				ie.document.all.user_name.Value = str_MyID
				ie.document.all.password.Value = str_MyPW
				ie.document.all.login_button.Click()

				Do Until ie.Busy <> True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				'投稿ページに戻る
				ie.Navigate2(str_MyURL)

			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text

			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If

			ie.document.all.entry_title.value = str_S
			ie.document.getElementById("entryTextArea").value = str_contents

			If Trim(str_trackback) <> "" Then
				ie.document.all.trackback_url.value = Trim(str_trackback)
			End If

			'For div_wrapper_left_blog_setting_toggle_rea_04は"全員に公開"
			For Each targetInputElement In ie.Document.Forms(0).All
				' Only the elements of the first form are scanned, and the scan stops at the first
				' match.
				If TypeName(targetInputElement) = "HTMLInputElement" Then
					If targetInputElement.value = "全員に公開" Then
						targetInputElement.Click()
						Exit For
					End If
				End If
			Next

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.ReadyState = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			blResult = True
		Catch ex As Exception
			blResult = False

		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function

	''' <summary>
	''' Probes the title element and logs in through username and password in the first form. After
	''' that, the account URL is opened again before the entry is filled.
	''' </summary>
	Private Function Func_Cocolog(ByVal innashi As Boolean) As Boolean
		Dim blResult As Boolean = False
		Dim ie As Object = Nothing
		Dim targetpost As Object = Nothing

		Try
			ie = CreateObject("InternetExplorer.application")
			ie.Visible = True ' IEをフラグ表示にする
			ie.Navigate2(str_MyURL) 'URLに遷移
			Do Until ie.Busy <> True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			Try
				If ie.document.all.title.value = "" Then
					Trace.WriteLine(ie.document.all.title.value)
				End If
			Catch ex As Exception

				ie.document.all.username.Value = str_MyID
				ie.document.all.password.Value = str_MyPW
				ie.document.forms(0).submit()

				Do While ie.Busy = True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				Do Until (ie.readystate = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
				'投稿ページに戻る
				ie.Navigate2(str_MyURL)

			End Try

			Do While ie.Busy = True
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop

			Do Until (ie.readystate = 4)
				System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
			Loop
			str_S = TextBox1.Text
			str_H = TextBox2.Text
			str_F = TextBox3.Text
			str_trackback = TextBox4.Text

			If innashi = True Then
				str_contents = str_H + vbCrLf + str_F
			Else
				str_contents = str_H + vbCrLf + vbCrLf + str_intitle + vbCrLf + str_inURL
				str_contents = str_contents + vbCrLf + vbCrLf + str_inyo + vbCrLf + vbCrLf + str_F
			End If

			ie.document.all.title.value = str_S
			' The body goes into the text field of the second form. onchange is then fired on it
			' so the page's change handlers run as they would after typing.
			ie.document.Forms(1).text.value = str_contents
			ie.document.Forms(1).text.fireEvent("onchange")
			If Trim(str_trackback) <> "" Then
				ie.document.all.to_ping_urls.value = Trim(str_trackback)
			End If

			' Searches the form named entry_form for the first input whose value is 保存 and clicks
			' it.
			For Each targetpost In ie.Document.entry_form.All
				If TypeName(targetpost) = "HTMLInputElement" Then
					If targetpost.value = "保存" Then
						targetpost.Click()
						Exit For
					End If
				End If
			Next

			' The busy-then-complete wait runs three times in a row to cover page loads that
			' follow the save. When the page is already complete, the later passes return at once.
			For i As Byte = 1 To 3
				Do While ie.Busy = True
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop

				Do Until (ie.ReadyState = 4)
					System.Threading.Thread.Sleep(1000) '1000ms = 1秒待つ
				Loop
			Next
			blResult = True
		Catch ex As Exception
			' Any exception, including a missing element during login or filling, makes the
			' routine report failure to the click handler.
			blResult = False

		Finally
			If Not ie Is Nothing Then
				ie.quit()
				System.Runtime.InteropServices.Marshal.ReleaseComObject(ie)
			End If
		End Try
		Return blResult

	End Function


End Class
