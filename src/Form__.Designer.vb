<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form日付
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form日付))
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.Button設定 = New System.Windows.Forms.Button()
        Me.CheckBox全角 = New System.Windows.Forms.CheckBox()
        Me.ListBox表現 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MonthCalendar1.BackColor = System.Drawing.Color.White
        Me.MonthCalendar1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MonthCalendar1.ForeColor = System.Drawing.Color.Black
        Me.MonthCalendar1.Location = New System.Drawing.Point(8, 12)
        Me.MonthCalendar1.Margin = New System.Windows.Forms.Padding(10, 14, 10, 14)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 2
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.MonthCalendar1.TitleForeColor = System.Drawing.Color.White
        Me.MonthCalendar1.TrailingForeColor = System.Drawing.Color.LightSlateGray
        '
        'Button設定
        '
        Me.Button設定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button設定.BackColor = System.Drawing.Color.Snow
        Me.Button設定.FlatAppearance.BorderColor = System.Drawing.Color.MediumAquamarine
        Me.Button設定.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Magenta
        Me.Button設定.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button設定.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button設定.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button設定.Location = New System.Drawing.Point(183, 621)
        Me.Button設定.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button設定.Name = "Button設定"
        Me.Button設定.Size = New System.Drawing.Size(205, 48)
        Me.Button設定.TabIndex = 3
        Me.Button設定.Text = "Format登録"
        Me.Button設定.UseVisualStyleBackColor = False
        '
        'CheckBox全角
        '
        Me.CheckBox全角.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox全角.AutoSize = True
        Me.CheckBox全角.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox全角.Location = New System.Drawing.Point(12, 626)
        Me.CheckBox全角.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox全角.Name = "CheckBox全角"
        Me.CheckBox全角.Size = New System.Drawing.Size(95, 40)
        Me.CheckBox全角.TabIndex = 4
        Me.CheckBox全角.Text = "全角"
        Me.CheckBox全角.UseVisualStyleBackColor = True
        '
        'ListBox表現
        '
        Me.ListBox表現.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox表現.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox表現.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "テキストフォント", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ListBox表現.Font = My.MySettings.Default.テキストフォント
        Me.ListBox表現.FormattingEnabled = True
        Me.ListBox表現.IntegralHeight = False
        Me.ListBox表現.ItemHeight = 36
        Me.ListBox表現.Location = New System.Drawing.Point(8, 345)
        Me.ListBox表現.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListBox表現.Name = "ListBox表現"
        Me.ListBox表現.Size = New System.Drawing.Size(380, 265)
        Me.ListBox表現.TabIndex = 0
        '
        'Form日付
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(400, 679)
        Me.Controls.Add(Me.Button設定)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.ListBox表現)
        Me.Controls.Add(Me.CheckBox全角)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Teal
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form日付"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "日付クリップ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox表現 As System.Windows.Forms.ListBox
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Button設定 As System.Windows.Forms.Button
    Friend WithEvents CheckBox全角 As System.Windows.Forms.CheckBox
End Class
