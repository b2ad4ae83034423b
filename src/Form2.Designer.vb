<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.setumei = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.syokichi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.low = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.offset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.teibai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gyaku = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(264, 526)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(464, 526)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 29)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.setumei, Me.syokichi, Me.low, Me.hi, Me.offset, Me.teibai, Me.gyaku})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(16, 15)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(1000, 414)
        Me.DataGridView1.TabIndex = 3
        '
        'setumei
        '
        Me.setumei.HeaderText = "設定名"
        Me.setumei.MinimumWidth = 6
        Me.setumei.Name = "setumei"
        Me.setumei.Width = 125
        '
        'syokichi
        '
        Me.syokichi.HeaderText = "初期値(Hz)"
        Me.syokichi.MinimumWidth = 6
        Me.syokichi.Name = "syokichi"
        Me.syokichi.Width = 125
        '
        'low
        '
        Me.low.HeaderText = "下限(Hz)"
        Me.low.MinimumWidth = 6
        Me.low.Name = "low"
        Me.low.Width = 125
        '
        'hi
        '
        Me.hi.HeaderText = "上限(Hz)"
        Me.hi.MinimumWidth = 6
        Me.hi.Name = "hi"
        Me.hi.Width = 125
        '
        'offset
        '
        Me.offset.HeaderText = "オフセット(Hz)"
        Me.offset.MinimumWidth = 6
        Me.offset.Name = "offset"
        Me.offset.Width = 125
        '
        'teibai
        '
        Me.teibai.HeaderText = "逓倍"
        Me.teibai.MinimumWidth = 6
        Me.teibai.Name = "teibai"
        Me.teibai.Width = 125
        '
        'gyaku
        '
        Me.gyaku.HeaderText = "逆方向"
        Me.gyaku.MinimumWidth = 6
        Me.gyaku.Name = "gyaku"
        Me.gyaku.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gyaku.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.gyaku.Width = 125
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 489)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "逆方向がチェックされた場合、周波数の上下方向が反転します。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 444)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "初期値、下限、上限は発振器の出力周波数を入力してください。表示周波数ではありません。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 466)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(315, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "表示周波数 ＝ 出力周波数 × 逓倍 ＋ オフセット"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 572)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form2"
        Me.Text = "N-VFO コントローラー"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents setumei As DataGridViewTextBoxColumn
    Friend WithEvents syokichi As DataGridViewTextBoxColumn
    Friend WithEvents low As DataGridViewTextBoxColumn
    Friend WithEvents hi As DataGridViewTextBoxColumn
    Friend WithEvents offset As DataGridViewTextBoxColumn
    Friend WithEvents teibai As DataGridViewTextBoxColumn
    Friend WithEvents gyaku As DataGridViewCheckBoxColumn
End Class
