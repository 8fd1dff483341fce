<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistList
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.RegistDataList = New System.Windows.Forms.DataGridView()
        Me.AliasName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Path = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OptionCommand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.RegistDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(695, 447)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'RegistDataList
        '
        Me.RegistDataList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RegistDataList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AliasName, Me.OrderType, Me.Path, Me.OptionCommand})
        Me.RegistDataList.Location = New System.Drawing.Point(12, 33)
        Me.RegistDataList.Name = "RegistDataList"
        Me.RegistDataList.RowTemplate.Height = 21
        Me.RegistDataList.Size = New System.Drawing.Size(750, 404)
        Me.RegistDataList.TabIndex = 1
        '
        'AliasName
        '
        Me.AliasName.HeaderText = "エイリアス"
        Me.AliasName.Name = "AliasName"
        '
        'OrderType
        '
        Me.OrderType.HeaderText = "オーダー"
        Me.OrderType.Name = "OrderType"
        '
        'Path
        '
        Me.Path.HeaderText = "パス"
        Me.Path.Name = "Path"
        '
        'OptionCommand
        '
        Me.OptionCommand.HeaderText = "オプション"
        Me.OptionCommand.Name = "OptionCommand"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "※確認用です。データの保存機能はありません。"
        '
        'RegistList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 480)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RegistDataList)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RegistList"
        CType(Me.RegistDataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents RegistDataList As System.Windows.Forms.DataGridView
    Friend WithEvents AliasName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Path As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OptionCommand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
