<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 分離オーバーライドによりコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        Button2 = New Button()
        Label7 = New Label()
        Label6 = New Label()
        TextBox1 = New TextBox()
        Label5 = New Label()
        Label4 = New Label()
        Label3 = New Label()
        Label2 = New Label()
        Button1 = New Button()
        Label1 = New Label()
        Label22 = New Label()
        Label21 = New Label()
        Label20 = New Label()
        Label19 = New Label()
        Label18 = New Label()
        Label17 = New Label()
        Label16 = New Label()
        Label15 = New Label()
        Label14 = New Label()
        Label8 = New Label()
        Label9 = New Label()
        Label10 = New Label()
        Label11 = New Label()
        Label12 = New Label()
        TextBox2 = New TextBox()
        Button3 = New Button()
        Label13 = New Label()
        TextBox3 = New TextBox()
        Label23 = New Label()
        TextBox4 = New TextBox()
        Button4 = New Button()
        SuspendLayout()
        ' 
        ' Button2
        ' 
        Button2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Button2.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Button2.Location = New Point(617, 83)
        Button2.Name = "Button2"
        Button2.Size = New Size(96, 39)
        Button2.TabIndex = 138
        Button2.Text = "次へ"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("游ゴシック", 36F, FontStyle.Bold, GraphicsUnit.Point)
        Label7.ForeColor = Color.Red
        Label7.Location = New Point(215, 290)
        Label7.Name = "Label7"
        Label7.Size = New Size(0, 61)
        Label7.TabIndex = 137
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label6.Location = New Point(114, 301)
        Label6.Name = "Label6"
        Label6.Size = New Size(86, 32)
        Label6.TabIndex = 136
        Label6.Text = "評価欄"
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox1.Location = New Point(318, 145)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(61, 39)
        TextBox1.TabIndex = 135
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label5.Location = New Point(274, 177)
        Label5.Name = "Label5"
        Label5.Size = New Size(38, 32)
        Label5.TabIndex = 134
        Label5.Text = "＝"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label4.Location = New Point(215, 207)
        Label4.Name = "Label4"
        Label4.Size = New Size(40, 32)
        Label4.TabIndex = 133
        Label4.Text = "L4"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label3.Location = New Point(162, 181)
        Label3.Name = "Label3"
        Label3.Size = New Size(38, 32)
        Label3.TabIndex = 132
        Label3.Text = "＋"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label2.Location = New Point(94, 207)
        Label2.Name = "Label2"
        Label2.Size = New Size(39, 32)
        Label2.TabIndex = 131
        Label2.Text = "L2"
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(255))
        Button1.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Button1.Location = New Point(457, 83)
        Button1.Name = "Button1"
        Button1.Size = New Size(105, 37)
        Button1.TabIndex = 130
        Button1.Text = "さいてん"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("AR教科書体M", 27.75F, FontStyle.Bold, GraphicsUnit.Point)
        Label1.Location = New Point(21, 83)
        Label1.Name = "Label1"
        Label1.Size = New Size(407, 37)
        Label1.TabIndex = 129
        Label1.Text = "分数の足し算レベル１"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Font = New Font("ＭＳ ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label22.Location = New Point(204, 35)
        Label22.Name = "Label22"
        Label22.Size = New Size(51, 19)
        Label22.TabIndex = 127
        Label22.Text = "氏名"
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Font = New Font("Yu Gothic UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Label21.Location = New Point(659, 34)
        Label21.Name = "Label21"
        Label21.Size = New Size(64, 21)
        Label21.TabIndex = 126
        Label21.Text = "Label21"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Font = New Font("Yu Gothic UI", 27.75F, FontStyle.Bold, GraphicsUnit.Point)
        Label20.ForeColor = Color.Red
        Label20.Location = New Point(659, 189)
        Label20.Name = "Label20"
        Label20.Size = New Size(0, 50)
        Label20.TabIndex = 125
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Font = New Font("Yu Gothic UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Label19.Location = New Point(671, 157)
        Label19.Name = "Label19"
        Label19.Size = New Size(42, 21)
        Label19.TabIndex = 124
        Label19.Text = "点数"
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label18.Location = New Point(544, 300)
        Label18.Name = "Label18"
        Label18.Size = New Size(0, 32)
        Label18.TabIndex = 123
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label17.Location = New Point(514, 300)
        Label17.Name = "Label17"
        Label17.Size = New Size(24, 32)
        Label17.TabIndex = 122
        Label17.Text = "/"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label16.Location = New Point(459, 300)
        Label16.Name = "Label16"
        Label16.Size = New Size(0, 32)
        Label16.TabIndex = 121
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("Yu Gothic UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Label15.Location = New Point(535, 257)
        Label15.Name = "Label15"
        Label15.Size = New Size(58, 21)
        Label15.TabIndex = 120
        Label15.Text = "問題数"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Font = New Font("Yu Gothic UI", 12F, FontStyle.Bold, GraphicsUnit.Point)
        Label14.Location = New Point(459, 257)
        Label14.Name = "Label14"
        Label14.Size = New Size(58, 21)
        Label14.TabIndex = 119
        Label14.Text = "正解数"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(88, 191)
        Label8.Name = "Label8"
        Label8.Size = New Size(55, 15)
        Label8.TabIndex = 139
        Label8.Text = "――――"
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(213, 191)
        Label9.Name = "Label9"
        Label9.Size = New Size(55, 15)
        Label9.TabIndex = 140
        Label9.Text = "――――"
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label10.Location = New Point(94, 160)
        Label10.Name = "Label10"
        Label10.Size = New Size(55, 32)
        Label10.TabIndex = 141
        Label10.Text = "Ll10"
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Label11.Location = New Point(216, 160)
        Label11.Name = "Label11"
        Label11.Size = New Size(52, 32)
        Label11.TabIndex = 142
        Label11.Text = "Ll11"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(318, 187)
        Label12.Name = "Label12"
        Label12.Size = New Size(67, 15)
        Label12.TabIndex = 143
        Label12.Text = "―――――"
        ' 
        ' TextBox2
        ' 
        TextBox2.Font = New Font("Yu Gothic UI", 18F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox2.Location = New Point(318, 207)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(61, 39)
        TextBox2.TabIndex = 144
        ' 
        ' Button3
        ' 
        Button3.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        Button3.Font = New Font("游ゴシック", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Button3.Location = New Point(457, 354)
        Button3.Name = "Button3"
        Button3.Size = New Size(100, 41)
        Button3.TabIndex = 145
        Button3.Text = "終了"
        Button3.UseVisualStyleBackColor = False
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("游ゴシック", 11.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label13.ForeColor = Color.Red
        Label13.Location = New Point(229, 408)
        Label13.Name = "Label13"
        Label13.Size = New Size(517, 19)
        Label13.TabIndex = 146
        Label13.Text = "【終了時，終了ボタンをクリックする。これにより成績ファイルができる】"
        ' 
        ' TextBox3
        ' 
        TextBox3.Font = New Font("ＭＳ ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox3.Location = New Point(261, 30)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(181, 26)
        TextBox3.TabIndex = 147
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Font = New Font("ＭＳ ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        Label23.Location = New Point(31, 37)
        Label23.Name = "Label23"
        Label23.Size = New Size(51, 19)
        Label23.TabIndex = 148
        Label23.Text = "番号"
        ' 
        ' TextBox4
        ' 
        TextBox4.Font = New Font("ＭＳ ゴシック", 14.25F, FontStyle.Bold, GraphicsUnit.Point)
        TextBox4.Location = New Point(88, 32)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New Size(100, 26)
        TextBox4.TabIndex = 149
        ' 
        ' Button4
        ' 
        Button4.BackColor = Color.Lime
        Button4.Font = New Font("游ゴシック", 18F, FontStyle.Bold, GraphicsUnit.Point)
        Button4.Location = New Point(121, 358)
        Button4.Name = "Button4"
        Button4.Size = New Size(191, 37)
        Button4.TabIndex = 150
        Button4.Text = "メニューに戻る"
        Button4.UseVisualStyleBackColor = False
        ' 
        ' Form1
        ' 
        AcceptButton = Button1
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        ClientSize = New Size(777, 436)
        Controls.Add(Button4)
        Controls.Add(TextBox4)
        Controls.Add(Label23)
        Controls.Add(TextBox3)
        Controls.Add(Label13)
        Controls.Add(Button3)
        Controls.Add(TextBox2)
        Controls.Add(Label12)
        Controls.Add(Label11)
        Controls.Add(Label10)
        Controls.Add(Label9)
        Controls.Add(Label8)
        Controls.Add(Button2)
        Controls.Add(Label7)
        Controls.Add(Label6)
        Controls.Add(TextBox1)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(Button1)
        Controls.Add(Label1)
        Controls.Add(Label22)
        Controls.Add(Label21)
        Controls.Add(Label20)
        Controls.Add(Label19)
        Controls.Add(Label18)
        Controls.Add(Label17)
        Controls.Add(Label16)
        Controls.Add(Label15)
        Controls.Add(Label14)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "KCAI_V Ver1.0  (c)y.Cynobex 2022-12 "
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Protected Friend WithEvents Button2 As Button
    Protected Friend WithEvents Label7 As Label
    Protected Friend WithEvents Label6 As Label
    Protected Friend WithEvents TextBox1 As TextBox
    Protected Friend WithEvents Label5 As Label
    Protected Friend WithEvents Label4 As Label
    Protected Friend WithEvents Label3 As Label
    Protected Friend WithEvents Label2 As Label
    Protected Friend WithEvents Button1 As Button
    Protected Friend WithEvents Label1 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Button4 As Button
End Class
