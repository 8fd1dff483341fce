<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClipMemo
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
        Me.ClipText = New System.Windows.Forms.TextBox
        Me.ClipPicture = New System.Windows.Forms.PictureBox
        Me.Freeze = New System.Windows.Forms.CheckBox
        Me.GetFileName = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PicturePositionText = New System.Windows.Forms.Label
        Me.PickColor = New System.Windows.Forms.Label
        Me.MouseLocation = New System.Windows.Forms.Label
        Me.ClipWatch = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ClipPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClipText
        '
        Me.ClipText.Location = New System.Drawing.Point(9, 40)
        Me.ClipText.Multiline = True
        Me.ClipText.Name = "ClipText"
        Me.ClipText.Size = New System.Drawing.Size(400, 300)
        Me.ClipText.TabIndex = 0
        '
        'ClipPicture
        '
        Me.ClipPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClipPicture.Image = My.Resources.Resources.スノー_ツリー
        Me.ClipPicture.InitialImage = My.Resources.Resources.スノー_ツリー
        Me.ClipPicture.Location = New System.Drawing.Point(9, 40)
        Me.ClipPicture.Name = "ClipPicture"
        Me.ClipPicture.Size = New System.Drawing.Size(400, 300)
        Me.ClipPicture.TabIndex = 1
        Me.ClipPicture.TabStop = False
        '
        'Freeze
        '
        Me.Freeze.AutoSize = True
        Me.Freeze.Location = New System.Drawing.Point(12, 12)
        Me.Freeze.Name = "Freeze"
        Me.Freeze.Size = New System.Drawing.Size(81, 16)
        Me.Freeze.TabIndex = 2
        Me.Freeze.Text = "表示を固定"
        Me.Freeze.UseVisualStyleBackColor = True
        '
        'GetFileName
        '
        Me.GetFileName.Location = New System.Drawing.Point(99, 8)
        Me.GetFileName.Name = "GetFileName"
        Me.GetFileName.Size = New System.Drawing.Size(114, 23)
        Me.GetFileName.TabIndex = 3
        Me.GetFileName.Text = "ファイル名のみ表示"
        Me.GetFileName.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(-99, 30)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "閉じる"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PicturePositionText
        '
        Me.PicturePositionText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicturePositionText.Enabled = False
        Me.PicturePositionText.Location = New System.Drawing.Point(221, 10)
        Me.PicturePositionText.Name = "PicturePositionText"
        Me.PicturePositionText.Size = New System.Drawing.Size(63, 18)
        Me.PicturePositionText.TabIndex = 5
        Me.PicturePositionText.Text = "Label1"
        Me.PicturePositionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PickColor
        '
        Me.PickColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PickColor.Location = New System.Drawing.Point(290, 20)
        Me.PickColor.Name = "PickColor"
        Me.PickColor.Size = New System.Drawing.Size(101, 18)
        Me.PickColor.TabIndex = 6
        Me.PickColor.Text = "Color"
        Me.PickColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MouseLocation
        '
        Me.MouseLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MouseLocation.Location = New System.Drawing.Point(290, 1)
        Me.MouseLocation.Name = "MouseLocation"
        Me.MouseLocation.Size = New System.Drawing.Size(101, 18)
        Me.MouseLocation.TabIndex = 7
        Me.MouseLocation.Text = "Color"
        Me.MouseLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClipWatch
        '
        Me.ClipWatch.Enabled = True
        Me.ClipWatch.Interval = 500
        '
        'ClipMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(425, 360)
        Me.Controls.Add(Me.MouseLocation)
        Me.Controls.Add(Me.PickColor)
        Me.Controls.Add(Me.PicturePositionText)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GetFileName)
        Me.Controls.Add(Me.Freeze)
        Me.Controls.Add(Me.ClipPicture)
        Me.Controls.Add(Me.ClipText)
        Me.KeyPreview = True
        Me.Name = "ClipMemo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "クリップメモ"
        CType(Me.ClipPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClipText As System.Windows.Forms.TextBox
    Friend WithEvents ClipPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Freeze As System.Windows.Forms.CheckBox
    Friend WithEvents GetFileName As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PicturePositionText As System.Windows.Forms.Label
    Friend WithEvents PickColor As System.Windows.Forms.Label
    Friend WithEvents MouseLocation As System.Windows.Forms.Label
    Friend WithEvents ClipWatch As System.Windows.Forms.Timer
End Class
