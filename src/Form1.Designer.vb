<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "検索"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "終了"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.Items.Add("[第１編]　総則")
        Me.ComboBox1.Items.Add("")
        Me.ComboBox1.Items.Add("第１章  通則")
        Me.ComboBox1.Items.Add("第２章  刑")
        Me.ComboBox1.Items.Add("第３章  期間計算")
        Me.ComboBox1.Items.Add("第４章  刑の執行猶予" + Chr(9))
        Me.ComboBox1.Items.Add("第５章  仮釈放")
        Me.ComboBox1.Items.Add("第６章  刑の時効及び刑の消滅")
        Me.ComboBox1.Items.Add("第７章  犯罪の不成立及び刑の減免")
        Me.ComboBox1.Items.Add("第８章  未遂罪")
        Me.ComboBox1.Items.Add("第９章  併合罪")
        Me.ComboBox1.Items.Add("第10章  累犯")
        Me.ComboBox1.Items.Add("第11章  共犯")
        Me.ComboBox1.Items.Add("第12章  酌量減軽")
        Me.ComboBox1.Items.Add("第13章  加重減軽の方法")
        Me.ComboBox1.Items.Add("")
        Me.ComboBox1.Items.Add("[第２編]　罪")
        Me.ComboBox1.Items.Add("")
        Me.ComboBox1.Items.Add("第１章  削除")
        Me.ComboBox1.Items.Add("第２章  内乱に関する罪")
        Me.ComboBox1.Items.Add("第３章  外患に関する罪")
        Me.ComboBox1.Items.Add("第４章  国交に関する罪")
        Me.ComboBox1.Items.Add("第５章  公務の執行を妨害する罪")
        Me.ComboBox1.Items.Add("第６章  逃走の罪")
        Me.ComboBox1.Items.Add("第７章  犯人蔵匿及び証拠隠滅の罪")
        Me.ComboBox1.Items.Add("第８章  騒乱の罪")
        Me.ComboBox1.Items.Add("第９章  放火及び失火の罪" + Chr(9))
        Me.ComboBox1.Items.Add("第10章　出水及び水利に関する罪")
        Me.ComboBox1.Items.Add("第11章　往来を妨害する罪")
        Me.ComboBox1.Items.Add("第12章　住居を侵す罪")
        Me.ComboBox1.Items.Add("第13章　秘密を侵す罪")
        Me.ComboBox1.Items.Add("第14章　あへん煙に関する罪")
        Me.ComboBox1.Items.Add("第15章　飲料水に関する罪")
        Me.ComboBox1.Items.Add("第16章　通貨偽造の罪")
        Me.ComboBox1.Items.Add("第17章　文書偽造の罪")
        Me.ComboBox1.Items.Add("第18章　有価証券偽造の罪")
        Me.ComboBox1.Items.Add("　　の２　 支払用カード電磁的記録に関する罪")
        Me.ComboBox1.Items.Add("第19章　印章偽造の罪")
        Me.ComboBox1.Items.Add("第20章　偽証の罪")
        Me.ComboBox1.Items.Add("第21章　虚偽告訴の罪")
        Me.ComboBox1.Items.Add("第22章　わいせつ、姦淫及び重婚の罪")
        Me.ComboBox1.Items.Add("第23章　賭博及び富くじに関する罪")
        Me.ComboBox1.Items.Add("第24章　礼拝所及び墳墓に関する罪")
        Me.ComboBox1.Items.Add("第25章　汚職の罪")
        Me.ComboBox1.Items.Add("第26章　殺人の罪")
        Me.ComboBox1.Items.Add("第27章　傷害の罪")
        Me.ComboBox1.Items.Add("第28章　過失傷害の罪")
        Me.ComboBox1.Items.Add("第29章　堕胎の罪")
        Me.ComboBox1.Items.Add("第30章　遺棄の罪")
        Me.ComboBox1.Items.Add("第31章　逮捕及び監禁の罪")
        Me.ComboBox1.Items.Add("第32章　脅迫の罪")
        Me.ComboBox1.Items.Add("第33章　略取、誘拐及び人身売買の罪")
        Me.ComboBox1.Items.Add("第34章　名誉に対する罪")
        Me.ComboBox1.Items.Add("第35章　信用及び業務に対する罪")
        Me.ComboBox1.Items.Add("第36章　窃盗及び強盗の罪")
        Me.ComboBox1.Items.Add("第37章　詐欺及び恐喝の罪")
        Me.ComboBox1.Items.Add("第38章　横領の罪")
        Me.ComboBox1.Items.Add("第39章　盗品等に関する罪")
        Me.ComboBox1.Items.Add("第40章　毀棄及び隠匿の罪")
        Me.ComboBox1.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(240, 22)
        Me.ComboBox1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(0, 28)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(240, 240)
        Me.TextBox1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "ポケット刑法"
        Me.ResumeLayout(False)

    End Sub

End Class
