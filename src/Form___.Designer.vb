<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form計算式
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form計算式))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Button説明 = New System.Windows.Forms.Button
        Me.Button全選択 = New System.Windows.Forms.Button
        Me.ComboBox処理対象 = New System.Windows.Forms.ComboBox
        Me.Button半角化 = New System.Windows.Forms.Button
        Me.Button全角化 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Button合計 = New System.Windows.Forms.Button
        Me.TextBoxA = New System.Windows.Forms.TextBox
        Me.ComboBox書式 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button合計)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxA)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SplitContainer1.Panel2.Controls.Add(Me.ComboBox書式)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button説明)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button全選択)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ComboBox処理対象)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button半角化)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button全角化)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SplitContainer1.Size = New System.Drawing.Size(1216, 567)
        Me.SplitContainer1.SplitterDistance = 208
        Me.SplitContainer1.SplitterWidth = 10
        Me.SplitContainer1.TabIndex = 5
        '
        'Button説明
        '
        Me.Button説明.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button説明.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button説明.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button説明.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button説明.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button説明.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button説明.ForeColor = System.Drawing.Color.Teal
        Me.Button説明.Location = New System.Drawing.Point(372, 497)
        Me.Button説明.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Button説明.Name = "Button説明"
        Me.Button説明.Size = New System.Drawing.Size(101, 53)
        Me.Button説明.TabIndex = 8
        Me.Button説明.Text = "説明"
        Me.Button説明.UseVisualStyleBackColor = True
        '
        'Button全選択
        '
        Me.Button全選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button全選択.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button全選択.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button全選択.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button全選択.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button全選択.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button全選択.ForeColor = System.Drawing.Color.Teal
        Me.Button全選択.Location = New System.Drawing.Point(247, 497)
        Me.Button全選択.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Button全選択.Name = "Button全選択"
        Me.Button全選択.Size = New System.Drawing.Size(109, 53)
        Me.Button全選択.TabIndex = 7
        Me.Button全選択.Text = "全選択"
        Me.Button全選択.UseVisualStyleBackColor = True
        '
        'ComboBox処理対象
        '
        Me.ComboBox処理対象.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox処理対象.BackColor = System.Drawing.Color.Linen
        Me.ComboBox処理対象.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox処理対象.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox処理対象.FormattingEnabled = True
        Me.ComboBox処理対象.Items.AddRange(New Object() {"全ての文字を", "英数字を", "算術式を", "算術記号を", "数字だけを"})
        Me.ComboBox処理対象.Location = New System.Drawing.Point(508, 502)
        Me.ComboBox処理対象.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.ComboBox処理対象.Name = "ComboBox処理対象"
        Me.ComboBox処理対象.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComboBox処理対象.Size = New System.Drawing.Size(210, 44)
        Me.ComboBox処理対象.TabIndex = 5
        Me.ComboBox処理対象.Text = "算術記号を"
        '
        'Button半角化
        '
        Me.Button半角化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button半角化.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button半角化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button半角化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button半角化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button半角化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button半角化.ForeColor = System.Drawing.Color.Teal
        Me.Button半角化.Location = New System.Drawing.Point(734, 500)
        Me.Button半角化.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Button半角化.Name = "Button半角化"
        Me.Button半角化.Size = New System.Drawing.Size(118, 53)
        Me.Button半角化.TabIndex = 4
        Me.Button半角化.Text = "半角化"
        Me.Button半角化.UseVisualStyleBackColor = True
        '
        'Button全角化
        '
        Me.Button全角化.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button全角化.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button全角化.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button全角化.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button全角化.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button全角化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button全角化.ForeColor = System.Drawing.Color.Teal
        Me.Button全角化.Location = New System.Drawing.Point(856, 501)
        Me.Button全角化.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Button全角化.Name = "Button全角化"
        Me.Button全角化.Size = New System.Drawing.Size(113, 53)
        Me.Button全角化.TabIndex = 3
        Me.Button全角化.Text = "全角化"
        Me.Button全角化.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'FontDialog1
        '
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(86, 4)
        '
        'Button合計
        '
        Me.Button合計.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button合計.ForeColor = System.Drawing.Color.Red
        Me.Button合計.Location = New System.Drawing.Point(20, 489)
        Me.Button合計.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button合計.Name = "Button合計"
        Me.Button合計.Size = New System.Drawing.Size(182, 56)
        Me.Button合計.TabIndex = 6
        Me.Button合計.Text = "合計"
        Me.Button合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button合計.UseVisualStyleBackColor = False
        '
        'TextBoxA
        '
        Me.TextBoxA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxA.BackColor = System.Drawing.Color.FloralWhite
        Me.TextBoxA.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "テキストフォント", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxA.Font = My.MySettings.Default.テキストフォント
        Me.TextBoxA.ForeColor = System.Drawing.Color.Red
        Me.TextBoxA.Location = New System.Drawing.Point(20, 10)
        Me.TextBoxA.Margin = New System.Windows.Forms.Padding(8)
        Me.TextBoxA.Multiline = True
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = True
        Me.TextBoxA.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxA.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBoxA.Size = New System.Drawing.Size(182, 466)
        Me.TextBoxA.TabIndex = 4
        Me.TextBoxA.TabStop = False
        Me.TextBoxA.WordWrap = False
        '
        'ComboBox書式
        '
        Me.ComboBox書式.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox書式.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "計算結果書式", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox書式.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox書式.FormattingEnabled = True
        Me.ComboBox書式.Items.AddRange(New Object() {"", "#,##0", "#,##0.0", "#,##0.00", "#,##0.000", "0", "0.0", "0.00", "0.000", "\\#,##0", "#,##0円"})
        Me.ComboBox書式.Location = New System.Drawing.Point(10, 497)
        Me.ComboBox書式.Margin = New System.Windows.Forms.Padding(8)
        Me.ComboBox書式.Name = "ComboBox書式"
        Me.ComboBox書式.Size = New System.Drawing.Size(216, 41)
        Me.ComboBox書式.TabIndex = 9
        Me.ComboBox書式.Text = My.MySettings.Default.計算結果書式
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.AcceptsTab = True
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "計算式", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "テキストフォント", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = My.MySettings.Default.テキストフォント
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(0, 10)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(980, 466)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = My.MySettings.Default.計算式
        Me.TextBox1.WordWrap = False
        '
        'Form計算式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1216, 567)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Name = "Form計算式"
        Me.Text = "計算メモ"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ComboBox処理対象 As System.Windows.Forms.ComboBox
    Friend WithEvents Button半角化 As System.Windows.Forms.Button
    Friend WithEvents Button全角化 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Button全選択 As System.Windows.Forms.Button
    Friend WithEvents Button説明 As System.Windows.Forms.Button
    Friend WithEvents ComboBox書式 As System.Windows.Forms.ComboBox
    Friend WithEvents Button合計 As System.Windows.Forms.Button
End Class
