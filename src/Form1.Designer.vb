<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim S_txtLabel As System.Windows.Forms.Label
        Dim H_txtLabel As System.Windows.Forms.Label
        Dim F_txtLabel As System.Windows.Forms.Label
        Dim MyURLLabel As System.Windows.Forms.Label
        Dim PAGELabel As System.Windows.Forms.Label
        Dim MyIDLabel As System.Windows.Forms.Label
        Dim MyPWLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.T_PokopenDataGridView = New System.Windows.Forms.DataGridView
        Me.MyURL2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.T_PokopenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TestDataSet = New BlogQuoter.testDataSet
        Me.AcountTextBox = New System.Windows.Forms.TextBox
        Me.PAGETextBox = New System.Windows.Forms.TextBox
        Me.H_txtTextBox = New System.Windows.Forms.TextBox
        Me.F_txtTextBox = New System.Windows.Forms.TextBox
        Me.MyURLTextBox = New System.Windows.Forms.TextBox
        Me.S_txtTextBox = New System.Windows.Forms.TextBox
        Me.MyIDTextBox = New System.Windows.Forms.TextBox
        Me.MyPWTextBox = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ContextTextBox = New System.Windows.Forms.TextBox
        Me.URLTextBox = New System.Windows.Forms.TextBox
        Me.LocalPathTextBox = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.T_PokopenTableAdapter = New BlogQuoter.testDataSetTableAdapters.T_PokopenTableAdapter
        PAGELabel = New System.Windows.Forms.Label
        H_txtLabel = New System.Windows.Forms.Label
        F_txtLabel = New System.Windows.Forms.Label
        MyURLLabel = New System.Windows.Forms.Label
        S_txtLabel = New System.Windows.Forms.Label
        MyIDLabel = New System.Windows.Forms.Label
        MyPWLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.T_PokopenDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_PokopenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PAGELabel
        '
        PAGELabel.AutoSize = True
        PAGELabel.Location = New System.Drawing.Point(26, 114)
        PAGELabel.Name = "PAGELabel"
        PAGELabel.Size = New System.Drawing.Size(42, 12)
        PAGELabel.TabIndex = 34
        PAGELabel.Text = "サービス"
        '
        'H_txtLabel
        '
        H_txtLabel.AutoSize = True
        H_txtLabel.Location = New System.Drawing.Point(24, 258)
        H_txtLabel.Name = "H_txtLabel"
        H_txtLabel.Size = New System.Drawing.Size(129, 12)
        H_txtLabel.TabIndex = 38
        H_txtLabel.Text = "デフォルト記事　ヘッダー部"
        '
        'F_txtLabel
        '
        F_txtLabel.AutoSize = True
        F_txtLabel.Location = New System.Drawing.Point(400, 208)
        F_txtLabel.Name = "F_txtLabel"
        F_txtLabel.Size = New System.Drawing.Size(126, 12)
        F_txtLabel.TabIndex = 40
        F_txtLabel.Text = "デフォルト記事　フッター部"
        '
        'MyURLLabel
        '
        MyURLLabel.AutoSize = True
        MyURLLabel.Location = New System.Drawing.Point(128, 160)
        MyURLLabel.Name = "MyURLLabel"
        MyURLLabel.Size = New System.Drawing.Size(118, 12)
        MyURLLabel.TabIndex = 44
        MyURLLabel.Text = "記事を書くページのURL"
        '
        'S_txtLabel
        '
        S_txtLabel.AutoSize = True
        S_txtLabel.Location = New System.Drawing.Point(24, 208)
        S_txtLabel.Name = "S_txtLabel"
        S_txtLabel.Size = New System.Drawing.Size(84, 12)
        S_txtLabel.TabIndex = 46
        S_txtLabel.Text = "デフォルトタイトル"
        '
        'MyIDLabel
        '
        MyIDLabel.AutoSize = True
        MyIDLabel.Location = New System.Drawing.Point(128, 114)
        MyIDLabel.Name = "MyIDLabel"
        MyIDLabel.Size = New System.Drawing.Size(56, 12)
        MyIDLabel.TabIndex = 48
        MyIDLabel.Text = "ログイン ID"
        '
        'MyPWLabel
        '
        MyPWLabel.AutoSize = True
        MyPWLabel.Location = New System.Drawing.Point(343, 114)
        MyPWLabel.Name = "MyPWLabel"
        MyPWLabel.Size = New System.Drawing.Size(52, 12)
        MyPWLabel.TabIndex = 50
        MyPWLabel.Text = "パスワード"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(558, 114)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(127, 12)
        Label1.TabIndex = 64
        Label1.Text = "右クリックメニューのタイトル"
        '
        'T_PokopenDataGridView
        '
        Me.T_PokopenDataGridView.AllowUserToAddRows = False
        Me.T_PokopenDataGridView.AllowUserToDeleteRows = False
        Me.T_PokopenDataGridView.AutoGenerateColumns = False
        Me.T_PokopenDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MyURL2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8})
        Me.T_PokopenDataGridView.DataSource = Me.T_PokopenBindingSource
        Me.T_PokopenDataGridView.Location = New System.Drawing.Point(14, 15)
        Me.T_PokopenDataGridView.Name = "T_PokopenDataGridView"
        Me.T_PokopenDataGridView.ReadOnly = True
        Me.T_PokopenDataGridView.RowTemplate.Height = 21
        Me.T_PokopenDataGridView.Size = New System.Drawing.Size(768, 90)
        Me.T_PokopenDataGridView.StandardTab = True
        Me.T_PokopenDataGridView.TabIndex = 29
        Me.T_PokopenDataGridView.TabStop = False
        '
        'MyURL2
        '
        Me.MyURL2.DataPropertyName = "MyURL2"
        Me.MyURL2.HeaderText = "ContextMenu"
        Me.MyURL2.Name = "MyURL2"
        Me.MyURL2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "PAGE"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Service"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 55
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "MyID"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "S_txt"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Subject"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "H_txt"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Header"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "F_txt"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Footer"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "MyURL"
        Me.DataGridViewTextBoxColumn8.HeaderText = "MyURL"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 170
        '
        'T_PokopenBindingSource
        '
        Me.T_PokopenBindingSource.DataMember = "T_Pokopen"
        Me.T_PokopenBindingSource.DataSource = Me.TestDataSet
        '
        'TestDataSet
        '
        Me.TestDataSet.DataSetName = "testDataSet"
        Me.TestDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AcountTextBox
        '
        Me.AcountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "acount", True))
        Me.AcountTextBox.Location = New System.Drawing.Point(401, 355)
        Me.AcountTextBox.Name = "AcountTextBox"
        Me.AcountTextBox.ReadOnly = True
        Me.AcountTextBox.Size = New System.Drawing.Size(0, 19)
        Me.AcountTextBox.TabIndex = 31
        Me.AcountTextBox.TabStop = False
        '
        'PAGETextBox
        '
        Me.PAGETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "PAGE", True))
        Me.PAGETextBox.Location = New System.Drawing.Point(376, 380)
        Me.PAGETextBox.Name = "PAGETextBox"
        Me.PAGETextBox.ReadOnly = True
        Me.PAGETextBox.Size = New System.Drawing.Size(0, 19)
        Me.PAGETextBox.TabIndex = 35
        Me.PAGETextBox.TabStop = False
        '
        'H_txtTextBox
        '
        Me.H_txtTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "H_txt", True))
        Me.H_txtTextBox.Location = New System.Drawing.Point(24, 275)
        Me.H_txtTextBox.Multiline = True
        Me.H_txtTextBox.Name = "H_txtTextBox"
        Me.H_txtTextBox.Size = New System.Drawing.Size(360, 65)
        Me.H_txtTextBox.TabIndex = 6
        '
        'F_txtTextBox
        '
        Me.F_txtTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "F_txt", True))
        Me.F_txtTextBox.Location = New System.Drawing.Point(400, 226)
        Me.F_txtTextBox.Multiline = True
        Me.F_txtTextBox.Name = "F_txtTextBox"
        Me.F_txtTextBox.Size = New System.Drawing.Size(368, 114)
        Me.F_txtTextBox.TabIndex = 7
        '
        'MyURLTextBox
        '
        Me.MyURLTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "MyURL", True))
        Me.MyURLTextBox.Location = New System.Drawing.Point(128, 178)
        Me.MyURLTextBox.Name = "MyURLTextBox"
        Me.MyURLTextBox.Size = New System.Drawing.Size(640, 19)
        Me.MyURLTextBox.TabIndex = 4
        '
        'S_txtTextBox
        '
        Me.S_txtTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "S_txt", True))
        Me.S_txtTextBox.Location = New System.Drawing.Point(24, 226)
        Me.S_txtTextBox.Name = "S_txtTextBox"
        Me.S_txtTextBox.Size = New System.Drawing.Size(360, 19)
        Me.S_txtTextBox.TabIndex = 5
        '
        'MyIDTextBox
        '
        Me.MyIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "MyID", True))
        Me.MyIDTextBox.Location = New System.Drawing.Point(128, 132)
        Me.MyIDTextBox.Name = "MyIDTextBox"
        Me.MyIDTextBox.Size = New System.Drawing.Size(204, 19)
        Me.MyIDTextBox.TabIndex = 1
        '
        'MyPWTextBox
        '
        Me.MyPWTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "MyPW", True))
        Me.MyPWTextBox.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyPWTextBox.Location = New System.Drawing.Point(343, 132)
        Me.MyPWTextBox.Name = "MyPWTextBox"
        Me.MyPWTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MyPWTextBox.Size = New System.Drawing.Size(204, 19)
        Me.MyPWTextBox.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(24, 355)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 32)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "新規登録"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(403, 355)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(136, 32)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "削除"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(181, 355)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(136, 32)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "更新登録"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Items.AddRange(New Object() {"Hatena", "Cocolog", "Livedoor", "Yahoo", "FC2", "Ameba"})
        Me.ListBox1.Location = New System.Drawing.Point(26, 132)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(88, 64)
        Me.ListBox1.TabIndex = 0
        '
        'ContextTextBox
        '
        Me.ContextTextBox.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ContextTextBox.Location = New System.Drawing.Point(558, 132)
        Me.ContextTextBox.Name = "ContextTextBox"
        Me.ContextTextBox.Size = New System.Drawing.Size(204, 19)
        Me.ContextTextBox.TabIndex = 3
        '
        'URLTextBox
        '
        Me.URLTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "MyURL2", True))
        Me.URLTextBox.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.URLTextBox.Location = New System.Drawing.Point(376, 355)
        Me.URLTextBox.Name = "URLTextBox"
        Me.URLTextBox.ReadOnly = True
        Me.URLTextBox.Size = New System.Drawing.Size(0, 19)
        Me.URLTextBox.TabIndex = 66
        Me.URLTextBox.TabStop = False
        '
        'LocalPathTextBox
        '
        Me.LocalPathTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_PokopenBindingSource, "MyURL3", True))
        Me.LocalPathTextBox.Location = New System.Drawing.Point(401, 380)
        Me.LocalPathTextBox.Name = "LocalPathTextBox"
        Me.LocalPathTextBox.ReadOnly = True
        Me.LocalPathTextBox.Size = New System.Drawing.Size(0, 19)
        Me.LocalPathTextBox.TabIndex = 67
        Me.LocalPathTextBox.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(712, 355)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 32)
        Me.Button1.TabIndex = 68
        Me.Button1.Text = "Version"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(560, 355)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 32)
        Me.Button2.TabIndex = 69
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'T_PokopenTableAdapter
        '
        Me.T_PokopenTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 406)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LocalPathTextBox)
        Me.Controls.Add(Me.URLTextBox)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.ContextTextBox)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.AcountTextBox)
        Me.Controls.Add(PAGELabel)
        Me.Controls.Add(Me.PAGETextBox)
        Me.Controls.Add(H_txtLabel)
        Me.Controls.Add(Me.H_txtTextBox)
        Me.Controls.Add(F_txtLabel)
        Me.Controls.Add(Me.F_txtTextBox)
        Me.Controls.Add(MyURLLabel)
        Me.Controls.Add(Me.MyURLTextBox)
        Me.Controls.Add(S_txtLabel)
        Me.Controls.Add(Me.S_txtTextBox)
        Me.Controls.Add(MyIDLabel)
        Me.Controls.Add(Me.MyIDTextBox)
        Me.Controls.Add(MyPWLabel)
        Me.Controls.Add(Me.MyPWTextBox)
        Me.Controls.Add(Me.T_PokopenDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Setup"
        CType(Me.T_PokopenDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_PokopenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TestDataSet As BlogQuoter.testDataSet
    Friend WithEvents T_PokopenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_PokopenTableAdapter As BlogQuoter.testDataSetTableAdapters.T_PokopenTableAdapter
    Friend WithEvents T_PokopenDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents AcountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PAGETextBox As System.Windows.Forms.TextBox
    Friend WithEvents H_txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents F_txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MyURLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents S_txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MyIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MyPWTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ContextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents URLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LocalPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MyURL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
