<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StopWatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StopWatch))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.StartCondition3 = New System.Windows.Forms.RadioButton()
        Me.StartCondition2 = New System.Windows.Forms.RadioButton()
        Me.StartCondition1 = New System.Windows.Forms.RadioButton()
        Me.Memo_1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.StartButton1 = New System.Windows.Forms.Button()
        Me.Time_1 = New System.Windows.Forms.TextBox()
        Me.Ctrl_1 = New System.Windows.Forms.CheckBox()
        Me.TextClear = New System.Windows.Forms.Button()
        Me.AllCheckOn = New System.Windows.Forms.Button()
        Me.AllCheckOFF = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.StartButton3 = New System.Windows.Forms.Button()
        Me.Time_3 = New System.Windows.Forms.TextBox()
        Me.Memo_3 = New System.Windows.Forms.TextBox()
        Me.Ctrl_3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.StartButton4 = New System.Windows.Forms.Button()
        Me.Time_4 = New System.Windows.Forms.TextBox()
        Me.Memo_4 = New System.Windows.Forms.TextBox()
        Me.Ctrl_4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.StartButton5 = New System.Windows.Forms.Button()
        Me.Time_5 = New System.Windows.Forms.TextBox()
        Me.Memo_5 = New System.Windows.Forms.TextBox()
        Me.Ctrl_5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.StartButton6 = New System.Windows.Forms.Button()
        Me.Time_6 = New System.Windows.Forms.TextBox()
        Me.Memo_6 = New System.Windows.Forms.TextBox()
        Me.Ctrl_6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.StartButton2 = New System.Windows.Forms.Button()
        Me.Time_2 = New System.Windows.Forms.TextBox()
        Me.Memo_2 = New System.Windows.Forms.TextBox()
        Me.Ctrl_2 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ReserveTime = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.StartCondition3)
        Me.GroupBox1.Controls.Add(Me.StartCondition2)
        Me.GroupBox1.Controls.Add(Me.StartCondition1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 89)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ｽﾀｰﾄ/ｽﾄｯﾌﾟ条件"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(89, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(71, 19)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StartCondition3
        '
        Me.StartCondition3.AutoSize = True
        Me.StartCondition3.Checked = True
        Me.StartCondition3.Location = New System.Drawing.Point(6, 62)
        Me.StartCondition3.Name = "StartCondition3"
        Me.StartCondition3.Size = New System.Drawing.Size(49, 16)
        Me.StartCondition3.TabIndex = 2
        Me.StartCondition3.TabStop = True
        Me.StartCondition3.Text = "Click"
        Me.StartCondition3.UseVisualStyleBackColor = True
        '
        'StartCondition2
        '
        Me.StartCondition2.AutoSize = True
        Me.StartCondition2.Enabled = False
        Me.StartCondition2.Location = New System.Drawing.Point(6, 40)
        Me.StartCondition2.Name = "StartCondition2"
        Me.StartCondition2.Size = New System.Drawing.Size(75, 16)
        Me.StartCondition2.TabIndex = 1
        Me.StartCondition2.TabStop = True
        Me.StartCondition2.Text = "Ctrl+Enter"
        Me.StartCondition2.UseVisualStyleBackColor = True
        '
        'StartCondition1
        '
        Me.StartCondition1.AutoSize = True
        Me.StartCondition1.Enabled = False
        Me.StartCondition1.Location = New System.Drawing.Point(6, 18)
        Me.StartCondition1.Name = "StartCondition1"
        Me.StartCondition1.Size = New System.Drawing.Size(77, 16)
        Me.StartCondition1.TabIndex = 0
        Me.StartCondition1.TabStop = True
        Me.StartCondition1.Text = "ﾜﾝｷｰ入力"
        Me.StartCondition1.UseVisualStyleBackColor = True
        '
        'Memo_1
        '
        Me.Memo_1.Location = New System.Drawing.Point(106, 15)
        Me.Memo_1.Name = "Memo_1"
        Me.Memo_1.Size = New System.Drawing.Size(269, 19)
        Me.Memo_1.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.StartButton1)
        Me.GroupBox2.Controls.Add(Me.Time_1)
        Me.GroupBox2.Controls.Add(Me.Memo_1)
        Me.GroupBox2.Controls.Add(Me.Ctrl_1)
        Me.GroupBox2.Location = New System.Drawing.Point(187, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Timer 1"
        '
        'StartButton1
        '
        Me.StartButton1.Location = New System.Drawing.Point(381, 13)
        Me.StartButton1.Name = "StartButton1"
        Me.StartButton1.Size = New System.Drawing.Size(47, 23)
        Me.StartButton1.TabIndex = 13
        Me.StartButton1.Text = "ｽﾀｰﾄ"
        Me.StartButton1.UseVisualStyleBackColor = True
        '
        'Time_1
        '
        Me.Time_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_1.Location = New System.Drawing.Point(27, 14)
        Me.Time_1.Name = "Time_1"
        Me.Time_1.Size = New System.Drawing.Size(73, 20)
        Me.Time_1.TabIndex = 7
        Me.Time_1.Text = "99:59:59"
        Me.Time_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ctrl_1
        '
        Me.Ctrl_1.AutoSize = True
        Me.Ctrl_1.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_1.Name = "Ctrl_1"
        Me.Ctrl_1.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_1.TabIndex = 6
        Me.Ctrl_1.UseVisualStyleBackColor = True
        '
        'TextClear
        '
        Me.TextClear.Location = New System.Drawing.Point(85, 130)
        Me.TextClear.Name = "TextClear"
        Me.TextClear.Size = New System.Drawing.Size(73, 23)
        Me.TextClear.TabIndex = 7
        Me.TextClear.Text = "０クリア"
        Me.TextClear.UseVisualStyleBackColor = True
        '
        'AllCheckOn
        '
        Me.AllCheckOn.Location = New System.Drawing.Point(6, 101)
        Me.AllCheckOn.Name = "AllCheckOn"
        Me.AllCheckOn.Size = New System.Drawing.Size(73, 23)
        Me.AllCheckOn.TabIndex = 8
        Me.AllCheckOn.Text = "全選択"
        Me.AllCheckOn.UseVisualStyleBackColor = True
        '
        'AllCheckOFF
        '
        Me.AllCheckOFF.Location = New System.Drawing.Point(6, 130)
        Me.AllCheckOFF.Name = "AllCheckOFF"
        Me.AllCheckOFF.Size = New System.Drawing.Size(73, 23)
        Me.AllCheckOFF.TabIndex = 9
        Me.AllCheckOFF.Text = "全解除"
        Me.AllCheckOFF.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.StartButton3)
        Me.GroupBox3.Controls.Add(Me.Time_3)
        Me.GroupBox3.Controls.Add(Me.Memo_3)
        Me.GroupBox3.Controls.Add(Me.Ctrl_3)
        Me.GroupBox3.Location = New System.Drawing.Point(187, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Timer 3"
        '
        'StartButton3
        '
        Me.StartButton3.Location = New System.Drawing.Point(381, 13)
        Me.StartButton3.Name = "StartButton3"
        Me.StartButton3.Size = New System.Drawing.Size(47, 23)
        Me.StartButton3.TabIndex = 15
        Me.StartButton3.Text = "ｽﾀｰﾄ"
        Me.StartButton3.UseVisualStyleBackColor = True
        '
        'Time_3
        '
        Me.Time_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_3.Location = New System.Drawing.Point(27, 14)
        Me.Time_3.Name = "Time_3"
        Me.Time_3.Size = New System.Drawing.Size(73, 20)
        Me.Time_3.TabIndex = 7
        Me.Time_3.Text = "99:59:59"
        Me.Time_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Memo_3
        '
        Me.Memo_3.Location = New System.Drawing.Point(106, 15)
        Me.Memo_3.Name = "Memo_3"
        Me.Memo_3.Size = New System.Drawing.Size(269, 19)
        Me.Memo_3.TabIndex = 4
        '
        'Ctrl_3
        '
        Me.Ctrl_3.AutoSize = True
        Me.Ctrl_3.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_3.Name = "Ctrl_3"
        Me.Ctrl_3.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_3.TabIndex = 6
        Me.Ctrl_3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.StartButton4)
        Me.GroupBox4.Controls.Add(Me.Time_4)
        Me.GroupBox4.Controls.Add(Me.Memo_4)
        Me.GroupBox4.Controls.Add(Me.Ctrl_4)
        Me.GroupBox4.Location = New System.Drawing.Point(187, 157)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Timer 4"
        '
        'StartButton4
        '
        Me.StartButton4.Location = New System.Drawing.Point(381, 13)
        Me.StartButton4.Name = "StartButton4"
        Me.StartButton4.Size = New System.Drawing.Size(47, 23)
        Me.StartButton4.TabIndex = 16
        Me.StartButton4.Text = "ｽﾀｰﾄ"
        Me.StartButton4.UseVisualStyleBackColor = True
        '
        'Time_4
        '
        Me.Time_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_4.Location = New System.Drawing.Point(27, 14)
        Me.Time_4.Name = "Time_4"
        Me.Time_4.Size = New System.Drawing.Size(73, 20)
        Me.Time_4.TabIndex = 7
        Me.Time_4.Text = "99:59:59"
        Me.Time_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Memo_4
        '
        Me.Memo_4.Location = New System.Drawing.Point(106, 15)
        Me.Memo_4.Name = "Memo_4"
        Me.Memo_4.Size = New System.Drawing.Size(269, 19)
        Me.Memo_4.TabIndex = 4
        '
        'Ctrl_4
        '
        Me.Ctrl_4.AutoSize = True
        Me.Ctrl_4.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_4.Name = "Ctrl_4"
        Me.Ctrl_4.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_4.TabIndex = 6
        Me.Ctrl_4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.StartButton5)
        Me.GroupBox5.Controls.Add(Me.Time_5)
        Me.GroupBox5.Controls.Add(Me.Memo_5)
        Me.GroupBox5.Controls.Add(Me.Ctrl_5)
        Me.GroupBox5.Location = New System.Drawing.Point(187, 208)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Timer 5"
        '
        'StartButton5
        '
        Me.StartButton5.Location = New System.Drawing.Point(381, 13)
        Me.StartButton5.Name = "StartButton5"
        Me.StartButton5.Size = New System.Drawing.Size(47, 23)
        Me.StartButton5.TabIndex = 17
        Me.StartButton5.Text = "ｽﾀｰﾄ"
        Me.StartButton5.UseVisualStyleBackColor = True
        '
        'Time_5
        '
        Me.Time_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_5.Location = New System.Drawing.Point(27, 14)
        Me.Time_5.Name = "Time_5"
        Me.Time_5.Size = New System.Drawing.Size(73, 20)
        Me.Time_5.TabIndex = 7
        Me.Time_5.Text = "99:59:59"
        Me.Time_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Memo_5
        '
        Me.Memo_5.Location = New System.Drawing.Point(106, 15)
        Me.Memo_5.Name = "Memo_5"
        Me.Memo_5.Size = New System.Drawing.Size(269, 19)
        Me.Memo_5.TabIndex = 4
        '
        'Ctrl_5
        '
        Me.Ctrl_5.AutoSize = True
        Me.Ctrl_5.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_5.Name = "Ctrl_5"
        Me.Ctrl_5.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_5.TabIndex = 6
        Me.Ctrl_5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.StartButton6)
        Me.GroupBox6.Controls.Add(Me.Time_6)
        Me.GroupBox6.Controls.Add(Me.Memo_6)
        Me.GroupBox6.Controls.Add(Me.Ctrl_6)
        Me.GroupBox6.Location = New System.Drawing.Point(187, 259)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Timer 6"
        '
        'StartButton6
        '
        Me.StartButton6.Location = New System.Drawing.Point(381, 13)
        Me.StartButton6.Name = "StartButton6"
        Me.StartButton6.Size = New System.Drawing.Size(47, 23)
        Me.StartButton6.TabIndex = 18
        Me.StartButton6.Text = "ｽﾀｰﾄ"
        Me.StartButton6.UseVisualStyleBackColor = True
        '
        'Time_6
        '
        Me.Time_6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_6.Location = New System.Drawing.Point(27, 14)
        Me.Time_6.Name = "Time_6"
        Me.Time_6.Size = New System.Drawing.Size(73, 20)
        Me.Time_6.TabIndex = 7
        Me.Time_6.Text = "99:59:59"
        Me.Time_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Memo_6
        '
        Me.Memo_6.Location = New System.Drawing.Point(106, 15)
        Me.Memo_6.Name = "Memo_6"
        Me.Memo_6.Size = New System.Drawing.Size(269, 19)
        Me.Memo_6.TabIndex = 4
        '
        'Ctrl_6
        '
        Me.Ctrl_6.AutoSize = True
        Me.Ctrl_6.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_6.Name = "Ctrl_6"
        Me.Ctrl_6.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_6.TabIndex = 6
        Me.Ctrl_6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.StartButton2)
        Me.GroupBox7.Controls.Add(Me.Time_2)
        Me.GroupBox7.Controls.Add(Me.Memo_2)
        Me.GroupBox7.Controls.Add(Me.Ctrl_2)
        Me.GroupBox7.Location = New System.Drawing.Point(187, 55)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(437, 45)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Timer 2"
        '
        'StartButton2
        '
        Me.StartButton2.Location = New System.Drawing.Point(381, 11)
        Me.StartButton2.Name = "StartButton2"
        Me.StartButton2.Size = New System.Drawing.Size(47, 23)
        Me.StartButton2.TabIndex = 14
        Me.StartButton2.Text = "ｽﾀｰﾄ"
        Me.StartButton2.UseVisualStyleBackColor = True
        '
        'Time_2
        '
        Me.Time_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_2.Location = New System.Drawing.Point(27, 14)
        Me.Time_2.Name = "Time_2"
        Me.Time_2.Size = New System.Drawing.Size(73, 20)
        Me.Time_2.TabIndex = 7
        Me.Time_2.Text = "99:59:59"
        Me.Time_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Memo_2
        '
        Me.Memo_2.Location = New System.Drawing.Point(106, 15)
        Me.Memo_2.Name = "Memo_2"
        Me.Memo_2.Size = New System.Drawing.Size(269, 19)
        Me.Memo_2.TabIndex = 4
        '
        'Ctrl_2
        '
        Me.Ctrl_2.AutoSize = True
        Me.Ctrl_2.Location = New System.Drawing.Point(6, 18)
        Me.Ctrl_2.Name = "Ctrl_2"
        Me.Ctrl_2.Size = New System.Drawing.Size(15, 14)
        Me.Ctrl_2.TabIndex = 6
        Me.Ctrl_2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(698, 336)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ReserveTime)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.TextClear)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.AllCheckOn)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.AllCheckOFF)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(690, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "メイン"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(85, 101)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 23)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "指定開始"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(690, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "設定"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(181, 240)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 23)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "再生"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(179, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "音量確認"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(606, 218)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "クリア"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(525, 218)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "セット"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox4)
        Me.GroupBox12.Location = New System.Drawing.Point(532, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(149, 153)
        Me.GroupBox12.TabIndex = 10
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "備考欄"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(6, 18)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(134, 126)
        Me.TextBox4.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(181, 193)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(500, 19)
        Me.TextBox3.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "知らせる音声ファイルの絶対パス"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ポップアップ時のメッセージ"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(181, 168)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(500, 19)
        Me.TextBox2.TabIndex = 6
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton18)
        Me.GroupBox11.Controls.Add(Me.RadioButton17)
        Me.GroupBox11.Controls.Add(Me.RadioButton13)
        Me.GroupBox11.Controls.Add(Me.RadioButton14)
        Me.GroupBox11.Controls.Add(Me.RadioButton15)
        Me.GroupBox11.Controls.Add(Me.RadioButton16)
        Me.GroupBox11.Location = New System.Drawing.Point(370, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(156, 153)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "動作2"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(6, 128)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton18.TabIndex = 9
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "なにもしない"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(6, 84)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(122, 16)
        Me.RadioButton17.TabIndex = 8
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "別なタイマーをリセット"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(133, 16)
        Me.RadioButton13.TabIndex = 7
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "指定のタイマーを止める"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 62)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(121, 16)
        Me.RadioButton14.TabIndex = 6
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "別なタイマーを止める"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(122, 16)
        Me.RadioButton15.TabIndex = 5
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "別なタイマーを動かす"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(6, 106)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(102, 16)
        Me.RadioButton16.TabIndex = 0
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "シャットダウンする"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton11)
        Me.GroupBox10.Controls.Add(Me.RadioButton10)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Controls.Add(Me.RadioButton9)
        Me.GroupBox10.Location = New System.Drawing.Point(208, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(156, 153)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "動作1"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 84)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(111, 16)
        Me.RadioButton11.TabIndex = 7
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "お知らせはいらない"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(6, 62)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton10.TabIndex = 6
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "音とポップアップで知らせる"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(84, 16)
        Me.RadioButton8.TabIndex = 5
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "音で知らせる"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(123, 16)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "ポップアップで知らせる"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton7)
        Me.GroupBox9.Controls.Add(Me.RadioButton12)
        Me.GroupBox9.Location = New System.Drawing.Point(92, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(110, 153)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "条件"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(97, 16)
        Me.RadioButton7.TabIndex = 5
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "指定秒数ごとに"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(90, 16)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "指定の時間に"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton6)
        Me.GroupBox8.Controls.Add(Me.RadioButton5)
        Me.GroupBox8.Controls.Add(Me.RadioButton4)
        Me.GroupBox8.Controls.Add(Me.RadioButton3)
        Me.GroupBox8.Controls.Add(Me.RadioButton2)
        Me.GroupBox8.Controls.Add(Me.RadioButton1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(80, 153)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ターゲット"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Timer 2"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(6, 62)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Timer 3"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 84)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Timer 4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 106)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Timer 5"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 128)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Timer 6"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Timer 1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(238, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 53)
        Me.Panel1.TabIndex = 15
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(308, 41)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(73, 23)
        Me.CloseButton.TabIndex = 13
        Me.CloseButton.Text = "クリア"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(166, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(332, 99)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "未実装"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(6, 159)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(73, 23)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "指定値クリア"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ReserveTime
        '
        Me.ReserveTime.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReserveTime.Location = New System.Drawing.Point(85, 160)
        Me.ReserveTime.Name = "ReserveTime"
        Me.ReserveTime.Size = New System.Drawing.Size(73, 20)
        Me.ReserveTime.TabIndex = 14
        Me.ReserveTime.Text = "99:59:59"
        Me.ReserveTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StopWatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(721, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StopWatch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "StopWatch"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StartCondition1 As System.Windows.Forms.RadioButton
    Friend WithEvents StartCondition3 As System.Windows.Forms.RadioButton
    Friend WithEvents StartCondition2 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_1 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextClear As System.Windows.Forms.Button
    Friend WithEvents AllCheckOn As System.Windows.Forms.Button
    Friend WithEvents AllCheckOFF As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_3 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_3 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_4 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_4 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_5 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_5 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_6 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_6 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Time_2 As System.Windows.Forms.TextBox
    Friend WithEvents Memo_2 As System.Windows.Forms.TextBox
    Friend WithEvents Ctrl_2 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StartButton1 As System.Windows.Forms.Button
    Friend WithEvents StartButton3 As System.Windows.Forms.Button
    Friend WithEvents StartButton4 As System.Windows.Forms.Button
    Friend WithEvents StartButton5 As System.Windows.Forms.Button
    Friend WithEvents StartButton6 As System.Windows.Forms.Button
    Friend WithEvents StartButton2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReserveTime As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
