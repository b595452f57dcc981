<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BOKI_Topmenu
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
        Me.Chk_Point = New System.Windows.Forms.CheckBox
        Me.Chk_ACList = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Btn_26 = New System.Windows.Forms.Button
        Me.Btn_30 = New System.Windows.Forms.Button
        Me.Btn_28 = New System.Windows.Forms.Button
        Me.Btn_31 = New System.Windows.Forms.Button
        Me.Btn_27 = New System.Windows.Forms.Button
        Me.Btn_29 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Btn_25 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Btn_19 = New System.Windows.Forms.Button
        Me.Btn_23 = New System.Windows.Forms.Button
        Me.Btn_20 = New System.Windows.Forms.Button
        Me.Btn_22 = New System.Windows.Forms.Button
        Me.Btn_21 = New System.Windows.Forms.Button
        Me.Btn_24 = New System.Windows.Forms.Button
        Me.Btn_18 = New System.Windows.Forms.Button
        Me.Btn_17 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Btn_13 = New System.Windows.Forms.Button
        Me.Btn_16 = New System.Windows.Forms.Button
        Me.Btn_15 = New System.Windows.Forms.Button
        Me.Btn_14 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Btn_12 = New System.Windows.Forms.Button
        Me.Btn_11 = New System.Windows.Forms.Button
        Me.Btn_10 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Btn_6 = New System.Windows.Forms.Button
        Me.Btn_3 = New System.Windows.Forms.Button
        Me.Btn_5 = New System.Windows.Forms.Button
        Me.Btn_4 = New System.Windows.Forms.Button
        Me.Btn_7 = New System.Windows.Forms.Button
        Me.Btn_8 = New System.Windows.Forms.Button
        Me.Btn_9 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Btn_1 = New System.Windows.Forms.Button
        Me.Btn_2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chk_Point
        '
        Me.Chk_Point.AutoSize = True
        Me.Chk_Point.Location = New System.Drawing.Point(207, 434)
        Me.Chk_Point.Name = "Chk_Point"
        Me.Chk_Point.Size = New System.Drawing.Size(102, 16)
        Me.Chk_Point.TabIndex = 3
        Me.Chk_Point.Text = "出典を問題文に"
        Me.Chk_Point.UseVisualStyleBackColor = True
        Me.Chk_Point.Visible = False
        '
        'Chk_ACList
        '
        Me.Chk_ACList.AutoSize = True
        Me.Chk_ACList.Checked = True
        Me.Chk_ACList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_ACList.Location = New System.Drawing.Point(12, 434)
        Me.Chk_ACList.Name = "Chk_ACList"
        Me.Chk_ACList.Size = New System.Drawing.Size(189, 16)
        Me.Chk_ACList.TabIndex = 4
        Me.Chk_ACList.Text = "勘定科目一覧表（仕訳問題のみ）"
        Me.Chk_ACList.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 416)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(752, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "日商簿記３級"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_26)
        Me.GroupBox5.Controls.Add(Me.Btn_30)
        Me.GroupBox5.Controls.Add(Me.Btn_28)
        Me.GroupBox5.Controls.Add(Me.Btn_31)
        Me.GroupBox5.Controls.Add(Me.Btn_27)
        Me.GroupBox5.Controls.Add(Me.Btn_29)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(180, 282)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "第１問対策"
        '
        'Btn_26
        '
        Me.Btn_26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_26.Location = New System.Drawing.Point(6, 18)
        Me.Btn_26.Name = "Btn_26"
        Me.Btn_26.Size = New System.Drawing.Size(168, 25)
        Me.Btn_26.TabIndex = 21
        Me.Btn_26.Tag = "25"
        Me.Btn_26.UseVisualStyleBackColor = True
        '
        'Btn_30
        '
        Me.Btn_30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_30.Location = New System.Drawing.Point(6, 142)
        Me.Btn_30.Name = "Btn_30"
        Me.Btn_30.Size = New System.Drawing.Size(168, 25)
        Me.Btn_30.TabIndex = 27
        Me.Btn_30.Tag = "29"
        Me.Btn_30.UseVisualStyleBackColor = True
        '
        'Btn_28
        '
        Me.Btn_28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_28.Location = New System.Drawing.Point(6, 80)
        Me.Btn_28.Name = "Btn_28"
        Me.Btn_28.Size = New System.Drawing.Size(168, 25)
        Me.Btn_28.TabIndex = 25
        Me.Btn_28.Tag = "27"
        Me.Btn_28.UseVisualStyleBackColor = True
        '
        'Btn_31
        '
        Me.Btn_31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_31.Location = New System.Drawing.Point(6, 173)
        Me.Btn_31.Name = "Btn_31"
        Me.Btn_31.Size = New System.Drawing.Size(168, 25)
        Me.Btn_31.TabIndex = 28
        Me.Btn_31.Tag = "30"
        Me.Btn_31.UseVisualStyleBackColor = True
        '
        'Btn_27
        '
        Me.Btn_27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_27.Location = New System.Drawing.Point(6, 49)
        Me.Btn_27.Name = "Btn_27"
        Me.Btn_27.Size = New System.Drawing.Size(168, 25)
        Me.Btn_27.TabIndex = 24
        Me.Btn_27.Tag = "26"
        Me.Btn_27.UseVisualStyleBackColor = True
        '
        'Btn_29
        '
        Me.Btn_29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_29.Location = New System.Drawing.Point(6, 111)
        Me.Btn_29.Name = "Btn_29"
        Me.Btn_29.Size = New System.Drawing.Size(168, 25)
        Me.Btn_29.TabIndex = 26
        Me.Btn_29.Tag = "28"
        Me.Btn_29.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_25)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "本試験形式"
        '
        'Btn_25
        '
        Me.Btn_25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_25.Location = New System.Drawing.Point(6, 18)
        Me.Btn_25.Name = "Btn_25"
        Me.Btn_25.Size = New System.Drawing.Size(168, 25)
        Me.Btn_25.TabIndex = 37
        Me.Btn_25.Tag = "24"
        Me.Btn_25.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(752, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "日商簿記２級"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Btn_19)
        Me.GroupBox4.Controls.Add(Me.Btn_23)
        Me.GroupBox4.Controls.Add(Me.Btn_20)
        Me.GroupBox4.Controls.Add(Me.Btn_22)
        Me.GroupBox4.Controls.Add(Me.Btn_21)
        Me.GroupBox4.Controls.Add(Me.Btn_24)
        Me.GroupBox4.Controls.Add(Me.Btn_18)
        Me.GroupBox4.Controls.Add(Me.Btn_17)
        Me.GroupBox4.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第４・５問対策"
        '
        'Btn_19
        '
        Me.Btn_19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_19.Location = New System.Drawing.Point(6, 80)
        Me.Btn_19.Name = "Btn_19"
        Me.Btn_19.Size = New System.Drawing.Size(168, 25)
        Me.Btn_19.TabIndex = 33
        Me.Btn_19.Tag = "18"
        Me.Btn_19.UseVisualStyleBackColor = True
        '
        'Btn_23
        '
        Me.Btn_23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_23.Location = New System.Drawing.Point(6, 207)
        Me.Btn_23.Name = "Btn_23"
        Me.Btn_23.Size = New System.Drawing.Size(168, 25)
        Me.Btn_23.TabIndex = 34
        Me.Btn_23.Tag = "22"
        Me.Btn_23.UseVisualStyleBackColor = True
        '
        'Btn_20
        '
        Me.Btn_20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_20.Location = New System.Drawing.Point(6, 111)
        Me.Btn_20.Name = "Btn_20"
        Me.Btn_20.Size = New System.Drawing.Size(168, 25)
        Me.Btn_20.TabIndex = 31
        Me.Btn_20.Tag = "19"
        Me.Btn_20.UseVisualStyleBackColor = True
        '
        'Btn_22
        '
        Me.Btn_22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_22.Location = New System.Drawing.Point(6, 176)
        Me.Btn_22.Name = "Btn_22"
        Me.Btn_22.Size = New System.Drawing.Size(168, 25)
        Me.Btn_22.TabIndex = 33
        Me.Btn_22.Tag = "21"
        Me.Btn_22.UseVisualStyleBackColor = True
        '
        'Btn_21
        '
        Me.Btn_21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_21.Location = New System.Drawing.Point(6, 145)
        Me.Btn_21.Name = "Btn_21"
        Me.Btn_21.Size = New System.Drawing.Size(168, 25)
        Me.Btn_21.TabIndex = 32
        Me.Btn_21.Tag = "20"
        Me.Btn_21.UseVisualStyleBackColor = True
        '
        'Btn_24
        '
        Me.Btn_24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_24.Location = New System.Drawing.Point(6, 238)
        Me.Btn_24.Name = "Btn_24"
        Me.Btn_24.Size = New System.Drawing.Size(168, 25)
        Me.Btn_24.TabIndex = 35
        Me.Btn_24.Tag = "23"
        Me.Btn_24.UseVisualStyleBackColor = True
        '
        'Btn_18
        '
        Me.Btn_18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_18.Location = New System.Drawing.Point(6, 49)
        Me.Btn_18.Name = "Btn_18"
        Me.Btn_18.Size = New System.Drawing.Size(168, 25)
        Me.Btn_18.TabIndex = 30
        Me.Btn_18.Tag = "17"
        Me.Btn_18.UseVisualStyleBackColor = True
        '
        'Btn_17
        '
        Me.Btn_17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_17.Location = New System.Drawing.Point(6, 18)
        Me.Btn_17.Name = "Btn_17"
        Me.Btn_17.Size = New System.Drawing.Size(168, 25)
        Me.Btn_17.TabIndex = 28
        Me.Btn_17.Tag = "16"
        Me.Btn_17.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Btn_13)
        Me.GroupBox8.Controls.Add(Me.Btn_16)
        Me.GroupBox8.Controls.Add(Me.Btn_15)
        Me.GroupBox8.Controls.Add(Me.Btn_14)
        Me.GroupBox8.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "第３問対策"
        '
        'Btn_13
        '
        Me.Btn_13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_13.Location = New System.Drawing.Point(6, 18)
        Me.Btn_13.Name = "Btn_13"
        Me.Btn_13.Size = New System.Drawing.Size(168, 25)
        Me.Btn_13.TabIndex = 24
        Me.Btn_13.Tag = "12"
        Me.Btn_13.UseVisualStyleBackColor = True
        '
        'Btn_16
        '
        Me.Btn_16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_16.Location = New System.Drawing.Point(6, 114)
        Me.Btn_16.Name = "Btn_16"
        Me.Btn_16.Size = New System.Drawing.Size(168, 25)
        Me.Btn_16.TabIndex = 27
        Me.Btn_16.Tag = "15"
        Me.Btn_16.UseVisualStyleBackColor = True
        '
        'Btn_15
        '
        Me.Btn_15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_15.Location = New System.Drawing.Point(6, 80)
        Me.Btn_15.Name = "Btn_15"
        Me.Btn_15.Size = New System.Drawing.Size(168, 25)
        Me.Btn_15.TabIndex = 26
        Me.Btn_15.Tag = "14"
        Me.Btn_15.UseVisualStyleBackColor = True
        '
        'Btn_14
        '
        Me.Btn_14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_14.Location = New System.Drawing.Point(6, 49)
        Me.Btn_14.Name = "Btn_14"
        Me.Btn_14.Size = New System.Drawing.Size(168, 25)
        Me.Btn_14.TabIndex = 25
        Me.Btn_14.Tag = "13"
        Me.Btn_14.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Btn_12)
        Me.GroupBox7.Controls.Add(Me.Btn_11)
        Me.GroupBox7.Controls.Add(Me.Btn_10)
        Me.GroupBox7.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "第２問対策"
        '
        'Btn_12
        '
        Me.Btn_12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_12.Location = New System.Drawing.Point(6, 80)
        Me.Btn_12.Name = "Btn_12"
        Me.Btn_12.Size = New System.Drawing.Size(168, 25)
        Me.Btn_12.TabIndex = 23
        Me.Btn_12.Tag = "11"
        Me.Btn_12.UseVisualStyleBackColor = True
        '
        'Btn_11
        '
        Me.Btn_11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_11.Location = New System.Drawing.Point(6, 49)
        Me.Btn_11.Name = "Btn_11"
        Me.Btn_11.Size = New System.Drawing.Size(168, 25)
        Me.Btn_11.TabIndex = 22
        Me.Btn_11.Tag = "10"
        Me.Btn_11.UseVisualStyleBackColor = True
        '
        'Btn_10
        '
        Me.Btn_10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_10.Location = New System.Drawing.Point(6, 18)
        Me.Btn_10.Name = "Btn_10"
        Me.Btn_10.Size = New System.Drawing.Size(168, 25)
        Me.Btn_10.TabIndex = 21
        Me.Btn_10.Tag = "9"
        Me.Btn_10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Btn_6)
        Me.GroupBox3.Controls.Add(Me.Btn_3)
        Me.GroupBox3.Controls.Add(Me.Btn_5)
        Me.GroupBox3.Controls.Add(Me.Btn_4)
        Me.GroupBox3.Controls.Add(Me.Btn_7)
        Me.GroupBox3.Controls.Add(Me.Btn_8)
        Me.GroupBox3.Controls.Add(Me.Btn_9)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 280)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "第１問対策"
        '
        'Btn_6
        '
        Me.Btn_6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_6.Location = New System.Drawing.Point(6, 111)
        Me.Btn_6.Name = "Btn_6"
        Me.Btn_6.Size = New System.Drawing.Size(168, 25)
        Me.Btn_6.TabIndex = 11
        Me.Btn_6.Tag = "5"
        Me.Btn_6.UseVisualStyleBackColor = True
        '
        'Btn_3
        '
        Me.Btn_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_3.Location = New System.Drawing.Point(6, 18)
        Me.Btn_3.Name = "Btn_3"
        Me.Btn_3.Size = New System.Drawing.Size(168, 25)
        Me.Btn_3.TabIndex = 7
        Me.Btn_3.Tag = "2"
        Me.Btn_3.UseVisualStyleBackColor = True
        '
        'Btn_5
        '
        Me.Btn_5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_5.Location = New System.Drawing.Point(6, 80)
        Me.Btn_5.Name = "Btn_5"
        Me.Btn_5.Size = New System.Drawing.Size(168, 25)
        Me.Btn_5.TabIndex = 10
        Me.Btn_5.Tag = "4"
        Me.Btn_5.UseVisualStyleBackColor = True
        '
        'Btn_4
        '
        Me.Btn_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_4.Location = New System.Drawing.Point(6, 49)
        Me.Btn_4.Name = "Btn_4"
        Me.Btn_4.Size = New System.Drawing.Size(168, 25)
        Me.Btn_4.TabIndex = 8
        Me.Btn_4.Tag = "3"
        Me.Btn_4.UseVisualStyleBackColor = True
        '
        'Btn_7
        '
        Me.Btn_7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_7.Location = New System.Drawing.Point(6, 142)
        Me.Btn_7.Name = "Btn_7"
        Me.Btn_7.Size = New System.Drawing.Size(168, 25)
        Me.Btn_7.TabIndex = 18
        Me.Btn_7.Tag = "6"
        Me.Btn_7.UseVisualStyleBackColor = True
        '
        'Btn_8
        '
        Me.Btn_8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_8.Location = New System.Drawing.Point(6, 173)
        Me.Btn_8.Name = "Btn_8"
        Me.Btn_8.Size = New System.Drawing.Size(168, 25)
        Me.Btn_8.TabIndex = 19
        Me.Btn_8.Tag = "7"
        Me.Btn_8.UseVisualStyleBackColor = True
        '
        'Btn_9
        '
        Me.Btn_9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_9.Location = New System.Drawing.Point(6, 204)
        Me.Btn_9.Name = "Btn_9"
        Me.Btn_9.Size = New System.Drawing.Size(168, 25)
        Me.Btn_9.TabIndex = 20
        Me.Btn_9.Tag = "8"
        Me.Btn_9.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_1)
        Me.GroupBox2.Controls.Add(Me.Btn_2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "本試験形式"
        '
        'Btn_1
        '
        Me.Btn_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_1.Location = New System.Drawing.Point(6, 18)
        Me.Btn_1.Name = "Btn_1"
        Me.Btn_1.Size = New System.Drawing.Size(168, 25)
        Me.Btn_1.TabIndex = 0
        Me.Btn_1.Tag = "0"
        Me.Btn_1.UseVisualStyleBackColor = True
        '
        'Btn_2
        '
        Me.Btn_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_2.Location = New System.Drawing.Point(6, 49)
        Me.Btn_2.Name = "Btn_2"
        Me.Btn_2.Size = New System.Drawing.Size(168, 25)
        Me.Btn_2.TabIndex = 4
        Me.Btn_2.Tag = "1"
        Me.Btn_2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(323, 435)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(445, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "※　問題データがあまりないので、必ず問題が規定の問題数が出力されるわけではありません。"
        '
        'Frm_BOKI_Topmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(784, 462)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Chk_ACList)
        Me.Controls.Add(Me.Chk_Point)
        Me.KeyPreview = True
        Me.Name = "Frm_BOKI_Topmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "簿記検定ガイド"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chk_Point As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ACList As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_1 As System.Windows.Forms.Button
    Friend WithEvents Btn_2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_6 As System.Windows.Forms.Button
    Friend WithEvents Btn_3 As System.Windows.Forms.Button
    Friend WithEvents Btn_5 As System.Windows.Forms.Button
    Friend WithEvents Btn_4 As System.Windows.Forms.Button
    Friend WithEvents Btn_7 As System.Windows.Forms.Button
    Friend WithEvents Btn_8 As System.Windows.Forms.Button
    Friend WithEvents Btn_9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_13 As System.Windows.Forms.Button
    Friend WithEvents Btn_17 As System.Windows.Forms.Button
    Friend WithEvents Btn_16 As System.Windows.Forms.Button
    Friend WithEvents Btn_15 As System.Windows.Forms.Button
    Friend WithEvents Btn_14 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_12 As System.Windows.Forms.Button
    Friend WithEvents Btn_11 As System.Windows.Forms.Button
    Friend WithEvents Btn_10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_18 As System.Windows.Forms.Button
    Friend WithEvents Btn_23 As System.Windows.Forms.Button
    Friend WithEvents Btn_20 As System.Windows.Forms.Button
    Friend WithEvents Btn_22 As System.Windows.Forms.Button
    Friend WithEvents Btn_21 As System.Windows.Forms.Button
    Friend WithEvents Btn_24 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_26 As System.Windows.Forms.Button
    Friend WithEvents Btn_19 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_29 As System.Windows.Forms.Button
    Friend WithEvents Btn_27 As System.Windows.Forms.Button
    Friend WithEvents Btn_28 As System.Windows.Forms.Button
    Friend WithEvents Btn_30 As System.Windows.Forms.Button
    Friend WithEvents Btn_31 As System.Windows.Forms.Button
    Friend WithEvents Btn_25 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
