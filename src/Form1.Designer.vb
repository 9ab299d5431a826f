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

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 半角化 As System.Windows.Forms.Button
    Friend WithEvents 全角化 As System.Windows.Forms.Button
    Friend WithEvents 数字抽出 As System.Windows.Forms.Button
    Friend WithEvents 英数半角化 As System.Windows.Forms.Button
    Friend WithEvents 大文字化 As System.Windows.Forms.Button
    Friend WithEvents 小文字化 As System.Windows.Forms.Button
    Friend WithEvents ひらがな As System.Windows.Forms.Button
    Friend WithEvents カタカナ As System.Windows.Forms.Button
    Friend WithEvents 頭大文字 As System.Windows.Forms.Button
    Friend WithEvents ButtonBR As System.Windows.Forms.Button
    Friend WithEvents Button日付 As System.Windows.Forms.Button
    Friend WithEvents Button行連結 As System.Windows.Forms.Button
    Friend WithEvents Button計算 As System.Windows.Forms.Button
    Friend WithEvents ButtonTable As System.Windows.Forms.Button
    Friend WithEvents Button設定 As System.Windows.Forms.Button
    Friend WithEvents TextBoxClass名 As System.Windows.Forms.TextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents カナ全角 As System.Windows.Forms.Button
    Friend WithEvents Button戻す As System.Windows.Forms.Button
    Friend WithEvents ButtonP As System.Windows.Forms.Button
    Friend WithEvents ButtonDiv As System.Windows.Forms.Button
    Friend WithEvents Button行頭空 As System.Windows.Forms.Button
    Friend WithEvents ButtonXhtml As System.Windows.Forms.Button
    Friend WithEvents ButtonHtml As System.Windows.Forms.Button
    Friend WithEvents Button説明 As System.Windows.Forms.Button
    Friend WithEvents ButtonOL As System.Windows.Forms.Button
    Friend WithEvents ButtonUL As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.半角化 = New System.Windows.Forms.Button()
        Me.全角化 = New System.Windows.Forms.Button()
        Me.数字抽出 = New System.Windows.Forms.Button()
        Me.英数半角化 = New System.Windows.Forms.Button()
        Me.大文字化 = New System.Windows.Forms.Button()
        Me.小文字化 = New System.Windows.Forms.Button()
        Me.ひらがな = New System.Windows.Forms.Button()
        Me.カタカナ = New System.Windows.Forms.Button()
        Me.頭大文字 = New System.Windows.Forms.Button()
        Me.カナ全角 = New System.Windows.Forms.Button()
        Me.ButtonBR = New System.Windows.Forms.Button()
        Me.Button日付 = New System.Windows.Forms.Button()
        Me.Button行連結 = New System.Windows.Forms.Button()
        Me.Button計算 = New System.Windows.Forms.Button()
        Me.ButtonTable = New System.Windows.Forms.Button()
        Me.Button設定 = New System.Windows.Forms.Button()
        Me.TextBoxClass名 = New System.Windows.Forms.TextBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Button戻す = New System.Windows.Forms.Button()
        Me.ButtonP = New System.Windows.Forms.Button()
        Me.ButtonDiv = New System.Windows.Forms.Button()
        Me.Button行頭空 = New System.Windows.Forms.Button()
        Me.ButtonXhtml = New System.Windows.Forms.Button()
        Me.ButtonHtml = New System.Windows.Forms.Button()
        Me.Button説明 = New System.Windows.Forms.Button()
        Me.ButtonOL = New System.Windows.Forms.Button()
        Me.ButtonUL = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '半角化
        '
        Me.半角化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.半角化.BackColor = System.Drawing.Color.MintCream
        Me.半角化.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.半角化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.半角化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.半角化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.半角化.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.半角化.ForeColor = System.Drawing.Color.MediumBlue
        Me.半角化.Location = New System.Drawing.Point(299, 151)
        Me.半角化.Name = "半角化"
        Me.半角化.Size = New System.Drawing.Size(123, 48)
        Me.半角化.TabIndex = 4
        Me.半角化.Text = "半角化"
        Me.半角化.UseVisualStyleBackColor = False
        '
        '全角化
        '
        Me.全角化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.全角化.BackColor = System.Drawing.Color.MintCream
        Me.全角化.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.全角化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.全角化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.全角化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.全角化.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.全角化.ForeColor = System.Drawing.Color.MediumBlue
        Me.全角化.Location = New System.Drawing.Point(299, 103)
        Me.全角化.Name = "全角化"
        Me.全角化.Size = New System.Drawing.Size(123, 48)
        Me.全角化.TabIndex = 6
        Me.全角化.Text = "全角化"
        Me.全角化.UseVisualStyleBackColor = False
        '
        '数字抽出
        '
        Me.数字抽出.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.数字抽出.BackColor = System.Drawing.Color.MintCream
        Me.数字抽出.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.数字抽出.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.数字抽出.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.数字抽出.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.数字抽出.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.数字抽出.ForeColor = System.Drawing.Color.MediumBlue
        Me.数字抽出.Location = New System.Drawing.Point(674, 151)
        Me.数字抽出.Name = "数字抽出"
        Me.数字抽出.Size = New System.Drawing.Size(124, 48)
        Me.数字抽出.TabIndex = 7
        Me.数字抽出.Text = "数字抽"
        Me.数字抽出.UseVisualStyleBackColor = False
        '
        '英数半角化
        '
        Me.英数半角化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.英数半角化.BackColor = System.Drawing.Color.MintCream
        Me.英数半角化.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.英数半角化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.英数半角化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.英数半角化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.英数半角化.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.英数半角化.ForeColor = System.Drawing.Color.MediumBlue
        Me.英数半角化.Location = New System.Drawing.Point(158, 151)
        Me.英数半角化.Name = "英数半角化"
        Me.英数半角化.Size = New System.Drawing.Size(141, 48)
        Me.英数半角化.TabIndex = 8
        Me.英数半角化.Text = "英数→半角"
        Me.英数半角化.UseVisualStyleBackColor = False
        '
        '大文字化
        '
        Me.大文字化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.大文字化.BackColor = System.Drawing.Color.MintCream
        Me.大文字化.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.大文字化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.大文字化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.大文字化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.大文字化.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大文字化.ForeColor = System.Drawing.Color.MediumBlue
        Me.大文字化.Location = New System.Drawing.Point(551, 103)
        Me.大文字化.Name = "大文字化"
        Me.大文字化.Size = New System.Drawing.Size(123, 48)
        Me.大文字化.TabIndex = 9
        Me.大文字化.Text = "大文字"
        Me.大文字化.UseVisualStyleBackColor = False
        '
        '小文字化
        '
        Me.小文字化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.小文字化.BackColor = System.Drawing.Color.MintCream
        Me.小文字化.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.小文字化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.小文字化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.小文字化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.小文字化.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.小文字化.ForeColor = System.Drawing.Color.MediumBlue
        Me.小文字化.Location = New System.Drawing.Point(551, 151)
        Me.小文字化.Name = "小文字化"
        Me.小文字化.Size = New System.Drawing.Size(123, 48)
        Me.小文字化.TabIndex = 10
        Me.小文字化.Text = "小文字"
        Me.小文字化.UseVisualStyleBackColor = False
        '
        'ひらがな
        '
        Me.ひらがな.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ひらがな.BackColor = System.Drawing.Color.MintCream
        Me.ひらがな.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ひらがな.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ひらがな.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ひらがな.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ひらがな.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ひらがな.ForeColor = System.Drawing.Color.MediumBlue
        Me.ひらがな.Location = New System.Drawing.Point(422, 103)
        Me.ひらがな.Name = "ひらがな"
        Me.ひらがな.Size = New System.Drawing.Size(135, 48)
        Me.ひらがな.TabIndex = 11
        Me.ひらがな.Text = "ひらがな"
        Me.ひらがな.UseVisualStyleBackColor = False
        '
        'カタカナ
        '
        Me.カタカナ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.カタカナ.BackColor = System.Drawing.Color.MintCream
        Me.カタカナ.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.カタカナ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.カタカナ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.カタカナ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.カタカナ.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.カタカナ.ForeColor = System.Drawing.Color.MediumBlue
        Me.カタカナ.Location = New System.Drawing.Point(422, 151)
        Me.カタカナ.Name = "カタカナ"
        Me.カタカナ.Size = New System.Drawing.Size(135, 48)
        Me.カタカナ.TabIndex = 12
        Me.カタカナ.Text = "カタカナ"
        Me.カタカナ.UseVisualStyleBackColor = False
        '
        '頭大文字
        '
        Me.頭大文字.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.頭大文字.BackColor = System.Drawing.Color.MintCream
        Me.頭大文字.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.頭大文字.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.頭大文字.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.頭大文字.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.頭大文字.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.頭大文字.ForeColor = System.Drawing.Color.MediumBlue
        Me.頭大文字.Location = New System.Drawing.Point(674, 103)
        Me.頭大文字.Name = "頭大文字"
        Me.頭大文字.Size = New System.Drawing.Size(124, 48)
        Me.頭大文字.TabIndex = 13
        Me.頭大文字.Text = "頭大字"
        Me.頭大文字.UseVisualStyleBackColor = False
        '
        'カナ全角
        '
        Me.カナ全角.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.カナ全角.BackColor = System.Drawing.Color.MintCream
        Me.カナ全角.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.カナ全角.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.カナ全角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.カナ全角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.カナ全角.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.カナ全角.ForeColor = System.Drawing.Color.MediumBlue
        Me.カナ全角.Location = New System.Drawing.Point(158, 103)
        Me.カナ全角.Name = "カナ全角"
        Me.カナ全角.Size = New System.Drawing.Size(141, 48)
        Me.カナ全角.TabIndex = 14
        Me.カナ全角.Text = "ｶﾅ→全角"
        Me.カナ全角.UseVisualStyleBackColor = False
        '
        'ButtonBR
        '
        Me.ButtonBR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonBR.BackColor = System.Drawing.Color.MintCream
        Me.ButtonBR.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonBR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonBR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonBR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBR.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonBR.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonBR.Location = New System.Drawing.Point(1029, 103)
        Me.ButtonBR.Name = "ButtonBR"
        Me.ButtonBR.Size = New System.Drawing.Size(123, 48)
        Me.ButtonBR.TabIndex = 15
        Me.ButtonBR.Text = "<br>"
        Me.ButtonBR.UseVisualStyleBackColor = False
        '
        'Button日付
        '
        Me.Button日付.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button日付.BackColor = System.Drawing.Color.MintCream
        Me.Button日付.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button日付.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button日付.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button日付.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button日付.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button日付.ForeColor = System.Drawing.Color.Black
        Me.Button日付.Location = New System.Drawing.Point(18, 103)
        Me.Button日付.Name = "Button日付"
        Me.Button日付.Size = New System.Drawing.Size(140, 48)
        Me.Button日付.TabIndex = 16
        Me.Button日付.Text = "日付(&D)"
        Me.Button日付.UseVisualStyleBackColor = False
        '
        'Button行連結
        '
        Me.Button行連結.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button行連結.BackColor = System.Drawing.Color.MintCream
        Me.Button行連結.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button行連結.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button行連結.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button行連結.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button行連結.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button行連結.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button行連結.Location = New System.Drawing.Point(798, 151)
        Me.Button行連結.Name = "Button行連結"
        Me.Button行連結.Size = New System.Drawing.Size(123, 48)
        Me.Button行連結.TabIndex = 17
        Me.Button行連結.Text = "行連結"
        Me.Button行連結.UseVisualStyleBackColor = False
        '
        'Button計算
        '
        Me.Button計算.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button計算.BackColor = System.Drawing.Color.MintCream
        Me.Button計算.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button計算.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button計算.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button計算.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button計算.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button計算.ForeColor = System.Drawing.Color.Black
        Me.Button計算.Location = New System.Drawing.Point(18, 151)
        Me.Button計算.Name = "Button計算"
        Me.Button計算.Size = New System.Drawing.Size(140, 48)
        Me.Button計算.TabIndex = 19
        Me.Button計算.Text = "計算(&C)"
        Me.Button計算.UseVisualStyleBackColor = False
        '
        'ButtonTable
        '
        Me.ButtonTable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonTable.BackColor = System.Drawing.Color.MintCream
        Me.ButtonTable.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTable.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonTable.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonTable.Location = New System.Drawing.Point(1152, 151)
        Me.ButtonTable.Name = "ButtonTable"
        Me.ButtonTable.Size = New System.Drawing.Size(141, 48)
        Me.ButtonTable.TabIndex = 20
        Me.ButtonTable.Text = "<table>"
        Me.ButtonTable.UseVisualStyleBackColor = False
        '
        'Button設定
        '
        Me.Button設定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button設定.BackColor = System.Drawing.Color.MintCream
        Me.Button設定.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button設定.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button設定.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button設定.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button設定.ForeColor = System.Drawing.Color.Black
        Me.Button設定.Location = New System.Drawing.Point(1539, 151)
        Me.Button設定.Name = "Button設定"
        Me.Button設定.Size = New System.Drawing.Size(154, 48)
        Me.Button設定.TabIndex = 21
        Me.Button設定.Text = "Font設定"
        Me.Button設定.UseVisualStyleBackColor = False
        '
        'TextBoxClass名
        '
        Me.TextBoxClass名.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxClass名.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxClass名.Location = New System.Drawing.Point(1152, 103)
        Me.TextBoxClass名.Name = "TextBoxClass名"
        Me.TextBoxClass名.Size = New System.Drawing.Size(141, 43)
        Me.TextBoxClass名.TabIndex = 22
        Me.TextBoxClass名.Text = "c"
        Me.TextBoxClass名.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button戻す
        '
        Me.Button戻す.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button戻す.BackColor = System.Drawing.Color.MintCream
        Me.Button戻す.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button戻す.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button戻す.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button戻す.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button戻す.ForeColor = System.Drawing.Color.Black
        Me.Button戻す.Location = New System.Drawing.Point(1026, 151)
        Me.Button戻す.Name = "Button戻す"
        Me.Button戻す.Size = New System.Drawing.Size(126, 48)
        Me.Button戻す.TabIndex = 23
        Me.Button戻す.Text = "戻す"
        Me.Button戻す.UseVisualStyleBackColor = False
        '
        'ButtonP
        '
        Me.ButtonP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonP.BackColor = System.Drawing.Color.MintCream
        Me.ButtonP.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonP.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonP.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonP.Location = New System.Drawing.Point(1293, 103)
        Me.ButtonP.Name = "ButtonP"
        Me.ButtonP.Size = New System.Drawing.Size(123, 48)
        Me.ButtonP.TabIndex = 24
        Me.ButtonP.Text = "<p>"
        Me.ButtonP.UseVisualStyleBackColor = False
        '
        'ButtonDiv
        '
        Me.ButtonDiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonDiv.BackColor = System.Drawing.Color.MintCream
        Me.ButtonDiv.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonDiv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonDiv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonDiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDiv.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonDiv.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonDiv.Location = New System.Drawing.Point(1293, 151)
        Me.ButtonDiv.Name = "ButtonDiv"
        Me.ButtonDiv.Size = New System.Drawing.Size(123, 48)
        Me.ButtonDiv.TabIndex = 25
        Me.ButtonDiv.Text = "<div>"
        Me.ButtonDiv.UseVisualStyleBackColor = False
        '
        'Button行頭空
        '
        Me.Button行頭空.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button行頭空.BackColor = System.Drawing.Color.MintCream
        Me.Button行頭空.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button行頭空.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button行頭空.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button行頭空.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button行頭空.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button行頭空.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button行頭空.Location = New System.Drawing.Point(798, 103)
        Me.Button行頭空.Name = "Button行頭空"
        Me.Button行頭空.Size = New System.Drawing.Size(123, 48)
        Me.Button行頭空.TabIndex = 26
        Me.Button行頭空.Text = "行頭空"
        Me.Button行頭空.UseVisualStyleBackColor = False
        '
        'ButtonXhtml
        '
        Me.ButtonXhtml.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonXhtml.BackColor = System.Drawing.Color.MintCream
        Me.ButtonXhtml.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonXhtml.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonXhtml.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonXhtml.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonXhtml.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonXhtml.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonXhtml.Location = New System.Drawing.Point(1416, 151)
        Me.ButtonXhtml.Name = "ButtonXhtml"
        Me.ButtonXhtml.Size = New System.Drawing.Size(123, 48)
        Me.ButtonXhtml.TabIndex = 28
        Me.ButtonXhtml.Text = "xhtml"
        Me.ButtonXhtml.UseVisualStyleBackColor = False
        '
        'ButtonHtml
        '
        Me.ButtonHtml.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonHtml.BackColor = System.Drawing.Color.MintCream
        Me.ButtonHtml.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonHtml.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonHtml.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonHtml.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonHtml.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonHtml.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonHtml.Location = New System.Drawing.Point(1416, 103)
        Me.ButtonHtml.Name = "ButtonHtml"
        Me.ButtonHtml.Size = New System.Drawing.Size(123, 48)
        Me.ButtonHtml.TabIndex = 27
        Me.ButtonHtml.Text = "html"
        Me.ButtonHtml.UseVisualStyleBackColor = False
        '
        'Button説明
        '
        Me.Button説明.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button説明.BackColor = System.Drawing.Color.MintCream
        Me.Button説明.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.Button説明.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.Button説明.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button説明.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button説明.ForeColor = System.Drawing.Color.Black
        Me.Button説明.Location = New System.Drawing.Point(1537, 103)
        Me.Button説明.Name = "Button説明"
        Me.Button説明.Size = New System.Drawing.Size(156, 48)
        Me.Button説明.TabIndex = 29
        Me.Button説明.Text = "説 明"
        Me.Button説明.UseVisualStyleBackColor = False
        '
        'ButtonOL
        '
        Me.ButtonOL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonOL.BackColor = System.Drawing.Color.MintCream
        Me.ButtonOL.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonOL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonOL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonOL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOL.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonOL.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonOL.Location = New System.Drawing.Point(921, 103)
        Me.ButtonOL.Name = "ButtonOL"
        Me.ButtonOL.Size = New System.Drawing.Size(105, 48)
        Me.ButtonOL.TabIndex = 30
        Me.ButtonOL.Text = "<ol>"
        Me.ButtonOL.UseVisualStyleBackColor = False
        '
        'ButtonUL
        '
        Me.ButtonUL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonUL.BackColor = System.Drawing.Color.MintCream
        Me.ButtonUL.FlatAppearance.BorderColor = System.Drawing.Color.LightPink
        Me.ButtonUL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonUL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LavenderBlush
        Me.ButtonUL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUL.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonUL.ForeColor = System.Drawing.Color.MediumBlue
        Me.ButtonUL.Location = New System.Drawing.Point(921, 151)
        Me.ButtonUL.Name = "ButtonUL"
        Me.ButtonUL.Size = New System.Drawing.Size(105, 48)
        Me.ButtonUL.TabIndex = 31
        Me.ButtonUL.Text = "<ul>"
        Me.ButtonUL.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "テキストフォント", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = My.MySettings.Default.テキストフォント
        Me.TextBox1.Location = New System.Drawing.Point(18, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(1675, 87)
        Me.TextBox1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1701, 205)
        Me.Controls.Add(Me.ButtonUL)
        Me.Controls.Add(Me.ButtonOL)
        Me.Controls.Add(Me.Button説明)
        Me.Controls.Add(Me.ButtonXhtml)
        Me.Controls.Add(Me.ButtonHtml)
        Me.Controls.Add(Me.Button行頭空)
        Me.Controls.Add(Me.ButtonDiv)
        Me.Controls.Add(Me.ButtonP)
        Me.Controls.Add(Me.Button戻す)
        Me.Controls.Add(Me.TextBoxClass名)
        Me.Controls.Add(Me.Button設定)
        Me.Controls.Add(Me.ButtonTable)
        Me.Controls.Add(Me.Button計算)
        Me.Controls.Add(Me.Button行連結)
        Me.Controls.Add(Me.Button日付)
        Me.Controls.Add(Me.ButtonBR)
        Me.Controls.Add(Me.カナ全角)
        Me.Controls.Add(Me.頭大文字)
        Me.Controls.Add(Me.カタカナ)
        Me.Controls.Add(Me.ひらがな)
        Me.Controls.Add(Me.小文字化)
        Me.Controls.Add(Me.大文字化)
        Me.Controls.Add(Me.英数半角化)
        Me.Controls.Add(Me.数字抽出)
        Me.Controls.Add(Me.全角化)
        Me.Controls.Add(Me.半角化)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(944, 240)
        Me.Name = "Form1"
        Me.Text = "文字変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
