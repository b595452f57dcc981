Partial Class Frm_WELRIVEL_Topmenu
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Btn_1 = New System.Windows.Forms.Button()
        Me.Btn_2 = New System.Windows.Forms.Button()
        Me.Chk_Point = New System.Windows.Forms.CheckBox()
        Me.Tab_Control = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Btn_118 = New System.Windows.Forms.Button()
        Me.Btn_119 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Btn_17 = New System.Windows.Forms.Button()
        Me.Btn_16 = New System.Windows.Forms.Button()
        Me.Btn_15 = New System.Windows.Forms.Button()
        Me.Btn_14 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Btn_13 = New System.Windows.Forms.Button()
        Me.Btn_12 = New System.Windows.Forms.Button()
        Me.Btn_11 = New System.Windows.Forms.Button()
        Me.Btn_10 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btn_6 = New System.Windows.Forms.Button()
        Me.Btn_3 = New System.Windows.Forms.Button()
        Me.Btn_5 = New System.Windows.Forms.Button()
        Me.Btn_4 = New System.Windows.Forms.Button()
        Me.Btn_7 = New System.Windows.Forms.Button()
        Me.Btn_8 = New System.Windows.Forms.Button()
        Me.Btn_9 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Btn_120 = New System.Windows.Forms.Button()
        Me.Btn_121 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Btn_38 = New System.Windows.Forms.Button()
        Me.Btn_37 = New System.Windows.Forms.Button()
        Me.Btn_35 = New System.Windows.Forms.Button()
        Me.Btn_36 = New System.Windows.Forms.Button()
        Me.Btn_34 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Btn_30 = New System.Windows.Forms.Button()
        Me.Btn_33 = New System.Windows.Forms.Button()
        Me.Btn_31 = New System.Windows.Forms.Button()
        Me.Btn_32 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Btn_23 = New System.Windows.Forms.Button()
        Me.Btn_29 = New System.Windows.Forms.Button()
        Me.Btn_20 = New System.Windows.Forms.Button()
        Me.Btn_28 = New System.Windows.Forms.Button()
        Me.Btn_22 = New System.Windows.Forms.Button()
        Me.Btn_27 = New System.Windows.Forms.Button()
        Me.Btn_21 = New System.Windows.Forms.Button()
        Me.Btn_24 = New System.Windows.Forms.Button()
        Me.Btn_25 = New System.Windows.Forms.Button()
        Me.Btn_26 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Btn_18 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Btn_47 = New System.Windows.Forms.Button()
        Me.Btn_44 = New System.Windows.Forms.Button()
        Me.Btn_46 = New System.Windows.Forms.Button()
        Me.Btn_45 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Btn_43 = New System.Windows.Forms.Button()
        Me.Btn_42 = New System.Windows.Forms.Button()
        Me.Btn_39 = New System.Windows.Forms.Button()
        Me.Btn_41 = New System.Windows.Forms.Button()
        Me.Btn_40 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Btn_54 = New System.Windows.Forms.Button()
        Me.Btn_53 = New System.Windows.Forms.Button()
        Me.Btn_52 = New System.Windows.Forms.Button()
        Me.Btn_51 = New System.Windows.Forms.Button()
        Me.Btn_48 = New System.Windows.Forms.Button()
        Me.Btn_50 = New System.Windows.Forms.Button()
        Me.Btn_49 = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Btn_19 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Btn_74 = New System.Windows.Forms.Button()
        Me.Btn_73 = New System.Windows.Forms.Button()
        Me.Btn_71 = New System.Windows.Forms.Button()
        Me.Btn_72 = New System.Windows.Forms.Button()
        Me.Btn_70 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Btn_66 = New System.Windows.Forms.Button()
        Me.Btn_69 = New System.Windows.Forms.Button()
        Me.Btn_67 = New System.Windows.Forms.Button()
        Me.Btn_68 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Btn_59 = New System.Windows.Forms.Button()
        Me.Btn_65 = New System.Windows.Forms.Button()
        Me.Btn_56 = New System.Windows.Forms.Button()
        Me.Btn_64 = New System.Windows.Forms.Button()
        Me.Btn_58 = New System.Windows.Forms.Button()
        Me.Btn_63 = New System.Windows.Forms.Button()
        Me.Btn_57 = New System.Windows.Forms.Button()
        Me.Btn_60 = New System.Windows.Forms.Button()
        Me.Btn_61 = New System.Windows.Forms.Button()
        Me.Btn_62 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Btn_55 = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Btn_87 = New System.Windows.Forms.Button()
        Me.Btn_88 = New System.Windows.Forms.Button()
        Me.Btn_85 = New System.Windows.Forms.Button()
        Me.Btn_86 = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Btn_83 = New System.Windows.Forms.Button()
        Me.Btn_84 = New System.Windows.Forms.Button()
        Me.Btn_82 = New System.Windows.Forms.Button()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Btn_79 = New System.Windows.Forms.Button()
        Me.Btn_76 = New System.Windows.Forms.Button()
        Me.Btn_78 = New System.Windows.Forms.Button()
        Me.Btn_77 = New System.Windows.Forms.Button()
        Me.Btn_80 = New System.Windows.Forms.Button()
        Me.Btn_81 = New System.Windows.Forms.Button()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Btn_75 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Btn_117 = New System.Windows.Forms.Button()
        Me.Btn_116 = New System.Windows.Forms.Button()
        Me.Btn_115 = New System.Windows.Forms.Button()
        Me.Btn_114 = New System.Windows.Forms.Button()
        Me.Btn_112 = New System.Windows.Forms.Button()
        Me.Btn_113 = New System.Windows.Forms.Button()
        Me.Btn_111 = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Btn_107 = New System.Windows.Forms.Button()
        Me.Btn_108 = New System.Windows.Forms.Button()
        Me.Btn_110 = New System.Windows.Forms.Button()
        Me.Btn_109 = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Btn_100 = New System.Windows.Forms.Button()
        Me.Btn_106 = New System.Windows.Forms.Button()
        Me.Btn_99 = New System.Windows.Forms.Button()
        Me.Btn_104 = New System.Windows.Forms.Button()
        Me.Btn_105 = New System.Windows.Forms.Button()
        Me.Btn_101 = New System.Windows.Forms.Button()
        Me.Btn_102 = New System.Windows.Forms.Button()
        Me.Btn_103 = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Btn_96 = New System.Windows.Forms.Button()
        Me.Btn_97 = New System.Windows.Forms.Button()
        Me.Btn_90 = New System.Windows.Forms.Button()
        Me.Btn_98 = New System.Windows.Forms.Button()
        Me.Btn_93 = New System.Windows.Forms.Button()
        Me.Btn_94 = New System.Windows.Forms.Button()
        Me.Btn_95 = New System.Windows.Forms.Button()
        Me.Btn_91 = New System.Windows.Forms.Button()
        Me.Btn_92 = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_89 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Grp_TESTMODE = New System.Windows.Forms.GroupBox()
        Me.Btn_ALL_AM2 = New System.Windows.Forms.Button()
        Me.Btn_ALL_AM = New System.Windows.Forms.Button()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Btn_122 = New System.Windows.Forms.Button()
        Me.Btn_123 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tab_Control.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Grp_TESTMODE.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.SuspendLayout()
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
        'Chk_Point
        '
        Me.Chk_Point.AutoSize = True
        Me.Chk_Point.Location = New System.Drawing.Point(12, 434)
        Me.Chk_Point.Name = "Chk_Point"
        Me.Chk_Point.Size = New System.Drawing.Size(102, 16)
        Me.Chk_Point.TabIndex = 2
        Me.Chk_Point.Text = "出典を問題文に"
        Me.Chk_Point.UseVisualStyleBackColor = True
        '
        'Tab_Control
        '
        Me.Tab_Control.Controls.Add(Me.TabPage1)
        Me.Tab_Control.Controls.Add(Me.TabPage2)
        Me.Tab_Control.Controls.Add(Me.TabPage6)
        Me.Tab_Control.Controls.Add(Me.TabPage3)
        Me.Tab_Control.Controls.Add(Me.TabPage7)
        Me.Tab_Control.Controls.Add(Me.TabPage4)
        Me.Tab_Control.Controls.Add(Me.TabPage5)
        Me.Tab_Control.Location = New System.Drawing.Point(12, 12)
        Me.Tab_Control.Name = "Tab_Control"
        Me.Tab_Control.SelectedIndex = 0
        Me.Tab_Control.Size = New System.Drawing.Size(765, 416)
        Me.Tab_Control.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage1.Controls.Add(Me.GroupBox26)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(757, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ＩＴパスポート"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Btn_118)
        Me.GroupBox26.Controls.Add(Me.Btn_119)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox26.TabIndex = 12
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "午前ちょいムズ形式"
        '
        'Btn_118
        '
        Me.Btn_118.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_118.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_118.Location = New System.Drawing.Point(6, 18)
        Me.Btn_118.Name = "Btn_118"
        Me.Btn_118.Size = New System.Drawing.Size(168, 25)
        Me.Btn_118.TabIndex = 0
        Me.Btn_118.Tag = "117"
        Me.Btn_118.UseVisualStyleBackColor = True
        '
        'Btn_119
        '
        Me.Btn_119.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_119.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_119.Location = New System.Drawing.Point(6, 49)
        Me.Btn_119.Name = "Btn_119"
        Me.Btn_119.Size = New System.Drawing.Size(168, 25)
        Me.Btn_119.TabIndex = 4
        Me.Btn_119.Tag = "118"
        Me.Btn_119.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Btn_17)
        Me.GroupBox8.Controls.Add(Me.Btn_16)
        Me.GroupBox8.Controls.Add(Me.Btn_15)
        Me.GroupBox8.Controls.Add(Me.Btn_14)
        Me.GroupBox8.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox8.TabIndex = 11
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Ｌ１ストラテジ対策"
        '
        'Btn_17
        '
        Me.Btn_17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_17.Location = New System.Drawing.Point(6, 142)
        Me.Btn_17.Name = "Btn_17"
        Me.Btn_17.Size = New System.Drawing.Size(168, 25)
        Me.Btn_17.TabIndex = 28
        Me.Btn_17.Tag = "16"
        Me.Btn_17.UseVisualStyleBackColor = True
        '
        'Btn_16
        '
        Me.Btn_16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_16.Location = New System.Drawing.Point(6, 111)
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
        Me.Btn_14.Location = New System.Drawing.Point(6, 18)
        Me.Btn_14.Name = "Btn_14"
        Me.Btn_14.Size = New System.Drawing.Size(168, 25)
        Me.Btn_14.TabIndex = 25
        Me.Btn_14.Tag = "13"
        Me.Btn_14.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Btn_13)
        Me.GroupBox7.Controls.Add(Me.Btn_12)
        Me.GroupBox7.Controls.Add(Me.Btn_11)
        Me.GroupBox7.Controls.Add(Me.Btn_10)
        Me.GroupBox7.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ｌ１マネジメント対策"
        '
        'Btn_13
        '
        Me.Btn_13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_13.Location = New System.Drawing.Point(6, 142)
        Me.Btn_13.Name = "Btn_13"
        Me.Btn_13.Size = New System.Drawing.Size(168, 25)
        Me.Btn_13.TabIndex = 24
        Me.Btn_13.Tag = "12"
        Me.Btn_13.UseVisualStyleBackColor = True
        '
        'Btn_12
        '
        Me.Btn_12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_12.Location = New System.Drawing.Point(6, 111)
        Me.Btn_12.Name = "Btn_12"
        Me.Btn_12.Size = New System.Drawing.Size(168, 25)
        Me.Btn_12.TabIndex = 23
        Me.Btn_12.Tag = "11"
        Me.Btn_12.UseVisualStyleBackColor = True
        '
        'Btn_11
        '
        Me.Btn_11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_11.Location = New System.Drawing.Point(6, 80)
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
        Me.GroupBox3.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ｌ１テクノロジ対策"
        '
        'Btn_6
        '
        Me.Btn_6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_6.Location = New System.Drawing.Point(6, 142)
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
        Me.Btn_5.Location = New System.Drawing.Point(6, 111)
        Me.Btn_5.Name = "Btn_5"
        Me.Btn_5.Size = New System.Drawing.Size(168, 25)
        Me.Btn_5.TabIndex = 10
        Me.Btn_5.Tag = "4"
        Me.Btn_5.UseVisualStyleBackColor = True
        '
        'Btn_4
        '
        Me.Btn_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_4.Location = New System.Drawing.Point(6, 80)
        Me.Btn_4.Name = "Btn_4"
        Me.Btn_4.Size = New System.Drawing.Size(168, 25)
        Me.Btn_4.TabIndex = 8
        Me.Btn_4.Tag = "3"
        Me.Btn_4.UseVisualStyleBackColor = True
        '
        'Btn_7
        '
        Me.Btn_7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_7.Location = New System.Drawing.Point(6, 173)
        Me.Btn_7.Name = "Btn_7"
        Me.Btn_7.Size = New System.Drawing.Size(168, 25)
        Me.Btn_7.TabIndex = 18
        Me.Btn_7.Tag = "6"
        Me.Btn_7.UseVisualStyleBackColor = True
        '
        'Btn_8
        '
        Me.Btn_8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_8.Location = New System.Drawing.Point(6, 204)
        Me.Btn_8.Name = "Btn_8"
        Me.Btn_8.Size = New System.Drawing.Size(168, 25)
        Me.Btn_8.TabIndex = 19
        Me.Btn_8.Tag = "7"
        Me.Btn_8.UseVisualStyleBackColor = True
        '
        'Btn_9
        '
        Me.Btn_9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_9.Location = New System.Drawing.Point(6, 235)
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
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "本試験形式"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(757, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "基本情報（午前）"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Btn_120)
        Me.GroupBox27.Controls.Add(Me.Btn_121)
        Me.GroupBox27.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox27.TabIndex = 15
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "午前ちょいムズ形式"
        '
        'Btn_120
        '
        Me.Btn_120.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_120.Location = New System.Drawing.Point(6, 18)
        Me.Btn_120.Name = "Btn_120"
        Me.Btn_120.Size = New System.Drawing.Size(168, 25)
        Me.Btn_120.TabIndex = 0
        Me.Btn_120.Tag = "119"
        Me.Btn_120.UseVisualStyleBackColor = True
        '
        'Btn_121
        '
        Me.Btn_121.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_121.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_121.Location = New System.Drawing.Point(6, 49)
        Me.Btn_121.Name = "Btn_121"
        Me.Btn_121.Size = New System.Drawing.Size(168, 25)
        Me.Btn_121.TabIndex = 4
        Me.Btn_121.Tag = "120"
        Me.Btn_121.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Btn_38)
        Me.GroupBox6.Controls.Add(Me.Btn_37)
        Me.GroupBox6.Controls.Add(Me.Btn_35)
        Me.GroupBox6.Controls.Add(Me.Btn_36)
        Me.GroupBox6.Controls.Add(Me.Btn_34)
        Me.GroupBox6.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(180, 375)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ｌ２ストラテジ対策"
        '
        'Btn_38
        '
        Me.Btn_38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_38.Location = New System.Drawing.Point(6, 173)
        Me.Btn_38.Name = "Btn_38"
        Me.Btn_38.Size = New System.Drawing.Size(168, 25)
        Me.Btn_38.TabIndex = 28
        Me.Btn_38.Tag = "37"
        Me.Btn_38.UseVisualStyleBackColor = True
        '
        'Btn_37
        '
        Me.Btn_37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_37.Location = New System.Drawing.Point(6, 142)
        Me.Btn_37.Name = "Btn_37"
        Me.Btn_37.Size = New System.Drawing.Size(168, 25)
        Me.Btn_37.TabIndex = 31
        Me.Btn_37.Tag = "36"
        Me.Btn_37.UseVisualStyleBackColor = True
        '
        'Btn_35
        '
        Me.Btn_35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_35.Location = New System.Drawing.Point(6, 80)
        Me.Btn_35.Name = "Btn_35"
        Me.Btn_35.Size = New System.Drawing.Size(168, 25)
        Me.Btn_35.TabIndex = 29
        Me.Btn_35.Tag = "34"
        Me.Btn_35.UseVisualStyleBackColor = True
        '
        'Btn_36
        '
        Me.Btn_36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_36.Location = New System.Drawing.Point(6, 111)
        Me.Btn_36.Name = "Btn_36"
        Me.Btn_36.Size = New System.Drawing.Size(168, 25)
        Me.Btn_36.TabIndex = 30
        Me.Btn_36.Tag = "35"
        Me.Btn_36.UseVisualStyleBackColor = True
        '
        'Btn_34
        '
        Me.Btn_34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_34.Location = New System.Drawing.Point(6, 18)
        Me.Btn_34.Name = "Btn_34"
        Me.Btn_34.Size = New System.Drawing.Size(168, 25)
        Me.Btn_34.TabIndex = 28
        Me.Btn_34.Tag = "33"
        Me.Btn_34.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Btn_30)
        Me.GroupBox9.Controls.Add(Me.Btn_33)
        Me.GroupBox9.Controls.Add(Me.Btn_31)
        Me.GroupBox9.Controls.Add(Me.Btn_32)
        Me.GroupBox9.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ｌ２マネジメント対策"
        '
        'Btn_30
        '
        Me.Btn_30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_30.Location = New System.Drawing.Point(6, 18)
        Me.Btn_30.Name = "Btn_30"
        Me.Btn_30.Size = New System.Drawing.Size(168, 25)
        Me.Btn_30.TabIndex = 24
        Me.Btn_30.Tag = "29"
        Me.Btn_30.UseVisualStyleBackColor = True
        '
        'Btn_33
        '
        Me.Btn_33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_33.Location = New System.Drawing.Point(6, 142)
        Me.Btn_33.Name = "Btn_33"
        Me.Btn_33.Size = New System.Drawing.Size(168, 25)
        Me.Btn_33.TabIndex = 27
        Me.Btn_33.Tag = "32"
        Me.Btn_33.UseVisualStyleBackColor = True
        '
        'Btn_31
        '
        Me.Btn_31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_31.Location = New System.Drawing.Point(6, 80)
        Me.Btn_31.Name = "Btn_31"
        Me.Btn_31.Size = New System.Drawing.Size(168, 25)
        Me.Btn_31.TabIndex = 25
        Me.Btn_31.Tag = "30"
        Me.Btn_31.UseVisualStyleBackColor = True
        '
        'Btn_32
        '
        Me.Btn_32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_32.Location = New System.Drawing.Point(6, 111)
        Me.Btn_32.Name = "Btn_32"
        Me.Btn_32.Size = New System.Drawing.Size(168, 25)
        Me.Btn_32.TabIndex = 26
        Me.Btn_32.Tag = "31"
        Me.Btn_32.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Btn_23)
        Me.GroupBox10.Controls.Add(Me.Btn_29)
        Me.GroupBox10.Controls.Add(Me.Btn_20)
        Me.GroupBox10.Controls.Add(Me.Btn_28)
        Me.GroupBox10.Controls.Add(Me.Btn_22)
        Me.GroupBox10.Controls.Add(Me.Btn_27)
        Me.GroupBox10.Controls.Add(Me.Btn_21)
        Me.GroupBox10.Controls.Add(Me.Btn_24)
        Me.GroupBox10.Controls.Add(Me.Btn_25)
        Me.GroupBox10.Controls.Add(Me.Btn_26)
        Me.GroupBox10.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox10.TabIndex = 12
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Ｌ２テクノロジ対策"
        '
        'Btn_23
        '
        Me.Btn_23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_23.Location = New System.Drawing.Point(6, 142)
        Me.Btn_23.Name = "Btn_23"
        Me.Btn_23.Size = New System.Drawing.Size(168, 25)
        Me.Btn_23.TabIndex = 11
        Me.Btn_23.Tag = "22"
        Me.Btn_23.UseVisualStyleBackColor = True
        '
        'Btn_29
        '
        Me.Btn_29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_29.Location = New System.Drawing.Point(6, 328)
        Me.Btn_29.Name = "Btn_29"
        Me.Btn_29.Size = New System.Drawing.Size(168, 25)
        Me.Btn_29.TabIndex = 23
        Me.Btn_29.Tag = "28"
        Me.Btn_29.UseVisualStyleBackColor = True
        '
        'Btn_20
        '
        Me.Btn_20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_20.Location = New System.Drawing.Point(6, 18)
        Me.Btn_20.Name = "Btn_20"
        Me.Btn_20.Size = New System.Drawing.Size(168, 25)
        Me.Btn_20.TabIndex = 7
        Me.Btn_20.Tag = "19"
        Me.Btn_20.UseVisualStyleBackColor = True
        '
        'Btn_28
        '
        Me.Btn_28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_28.Location = New System.Drawing.Point(6, 297)
        Me.Btn_28.Name = "Btn_28"
        Me.Btn_28.Size = New System.Drawing.Size(168, 25)
        Me.Btn_28.TabIndex = 22
        Me.Btn_28.Tag = "27"
        Me.Btn_28.UseVisualStyleBackColor = True
        '
        'Btn_22
        '
        Me.Btn_22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_22.Location = New System.Drawing.Point(6, 111)
        Me.Btn_22.Name = "Btn_22"
        Me.Btn_22.Size = New System.Drawing.Size(168, 25)
        Me.Btn_22.TabIndex = 10
        Me.Btn_22.Tag = "21"
        Me.Btn_22.UseVisualStyleBackColor = True
        '
        'Btn_27
        '
        Me.Btn_27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_27.Location = New System.Drawing.Point(6, 266)
        Me.Btn_27.Name = "Btn_27"
        Me.Btn_27.Size = New System.Drawing.Size(168, 25)
        Me.Btn_27.TabIndex = 21
        Me.Btn_27.Tag = "26"
        Me.Btn_27.UseVisualStyleBackColor = True
        '
        'Btn_21
        '
        Me.Btn_21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_21.Location = New System.Drawing.Point(6, 80)
        Me.Btn_21.Name = "Btn_21"
        Me.Btn_21.Size = New System.Drawing.Size(168, 25)
        Me.Btn_21.TabIndex = 8
        Me.Btn_21.Tag = "20"
        Me.Btn_21.UseVisualStyleBackColor = True
        '
        'Btn_24
        '
        Me.Btn_24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_24.Location = New System.Drawing.Point(6, 173)
        Me.Btn_24.Name = "Btn_24"
        Me.Btn_24.Size = New System.Drawing.Size(168, 25)
        Me.Btn_24.TabIndex = 18
        Me.Btn_24.Tag = "23"
        Me.Btn_24.UseVisualStyleBackColor = True
        '
        'Btn_25
        '
        Me.Btn_25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_25.Location = New System.Drawing.Point(6, 204)
        Me.Btn_25.Name = "Btn_25"
        Me.Btn_25.Size = New System.Drawing.Size(168, 25)
        Me.Btn_25.TabIndex = 19
        Me.Btn_25.Tag = "24"
        Me.Btn_25.UseVisualStyleBackColor = True
        '
        'Btn_26
        '
        Me.Btn_26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_26.Location = New System.Drawing.Point(6, 235)
        Me.Btn_26.Name = "Btn_26"
        Me.Btn_26.Size = New System.Drawing.Size(168, 25)
        Me.Btn_26.TabIndex = 20
        Me.Btn_26.Tag = "25"
        Me.Btn_26.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Btn_18)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "本試験形式"
        '
        'Btn_18
        '
        Me.Btn_18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_18.Location = New System.Drawing.Point(6, 18)
        Me.Btn_18.Name = "Btn_18"
        Me.Btn_18.Size = New System.Drawing.Size(168, 25)
        Me.Btn_18.TabIndex = 30
        Me.Btn_18.Tag = "17"
        Me.Btn_18.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(757, 390)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "基本情報（午後）"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Btn_47)
        Me.GroupBox12.Controls.Add(Me.Btn_44)
        Me.GroupBox12.Controls.Add(Me.Btn_46)
        Me.GroupBox12.Controls.Add(Me.Btn_45)
        Me.GroupBox12.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(180, 381)
        Me.GroupBox12.TabIndex = 20
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "マネジメント・ストラテジ対策"
        '
        'Btn_47
        '
        Me.Btn_47.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_47.Location = New System.Drawing.Point(6, 173)
        Me.Btn_47.Name = "Btn_47"
        Me.Btn_47.Size = New System.Drawing.Size(168, 25)
        Me.Btn_47.TabIndex = 32
        Me.Btn_47.Tag = "46"
        Me.Btn_47.UseVisualStyleBackColor = True
        '
        'Btn_44
        '
        Me.Btn_44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_44.Location = New System.Drawing.Point(6, 80)
        Me.Btn_44.Name = "Btn_44"
        Me.Btn_44.Size = New System.Drawing.Size(168, 25)
        Me.Btn_44.TabIndex = 33
        Me.Btn_44.Tag = "43"
        Me.Btn_44.UseVisualStyleBackColor = True
        '
        'Btn_46
        '
        Me.Btn_46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_46.Location = New System.Drawing.Point(6, 142)
        Me.Btn_46.Name = "Btn_46"
        Me.Btn_46.Size = New System.Drawing.Size(168, 25)
        Me.Btn_46.TabIndex = 35
        Me.Btn_46.Tag = "45"
        Me.Btn_46.UseVisualStyleBackColor = True
        '
        'Btn_45
        '
        Me.Btn_45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_45.Location = New System.Drawing.Point(6, 111)
        Me.Btn_45.Name = "Btn_45"
        Me.Btn_45.Size = New System.Drawing.Size(168, 25)
        Me.Btn_45.TabIndex = 34
        Me.Btn_45.Tag = "44"
        Me.Btn_45.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Btn_43)
        Me.GroupBox11.Controls.Add(Me.Btn_42)
        Me.GroupBox11.Controls.Add(Me.Btn_39)
        Me.GroupBox11.Controls.Add(Me.Btn_41)
        Me.GroupBox11.Controls.Add(Me.Btn_40)
        Me.GroupBox11.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(180, 381)
        Me.GroupBox11.TabIndex = 19
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "プログラミング対策"
        '
        'Btn_43
        '
        Me.Btn_43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_43.Location = New System.Drawing.Point(6, 204)
        Me.Btn_43.Name = "Btn_43"
        Me.Btn_43.Size = New System.Drawing.Size(168, 25)
        Me.Btn_43.TabIndex = 36
        Me.Btn_43.Tag = "42"
        Me.Btn_43.UseVisualStyleBackColor = True
        '
        'Btn_42
        '
        Me.Btn_42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_42.Location = New System.Drawing.Point(6, 173)
        Me.Btn_42.Name = "Btn_42"
        Me.Btn_42.Size = New System.Drawing.Size(168, 25)
        Me.Btn_42.TabIndex = 32
        Me.Btn_42.Tag = "41"
        Me.Btn_42.UseVisualStyleBackColor = True
        '
        'Btn_39
        '
        Me.Btn_39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_39.Location = New System.Drawing.Point(6, 80)
        Me.Btn_39.Name = "Btn_39"
        Me.Btn_39.Size = New System.Drawing.Size(168, 25)
        Me.Btn_39.TabIndex = 33
        Me.Btn_39.Tag = "38"
        Me.Btn_39.UseVisualStyleBackColor = True
        '
        'Btn_41
        '
        Me.Btn_41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_41.Location = New System.Drawing.Point(6, 142)
        Me.Btn_41.Name = "Btn_41"
        Me.Btn_41.Size = New System.Drawing.Size(168, 25)
        Me.Btn_41.TabIndex = 35
        Me.Btn_41.Tag = "40"
        Me.Btn_41.UseVisualStyleBackColor = True
        '
        'Btn_40
        '
        Me.Btn_40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_40.Location = New System.Drawing.Point(6, 111)
        Me.Btn_40.Name = "Btn_40"
        Me.Btn_40.Size = New System.Drawing.Size(168, 25)
        Me.Btn_40.TabIndex = 34
        Me.Btn_40.Tag = "39"
        Me.Btn_40.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Btn_54)
        Me.GroupBox13.Controls.Add(Me.Btn_53)
        Me.GroupBox13.Controls.Add(Me.Btn_52)
        Me.GroupBox13.Controls.Add(Me.Btn_51)
        Me.GroupBox13.Controls.Add(Me.Btn_48)
        Me.GroupBox13.Controls.Add(Me.Btn_50)
        Me.GroupBox13.Controls.Add(Me.Btn_49)
        Me.GroupBox13.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(180, 381)
        Me.GroupBox13.TabIndex = 18
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "テクノロジ対策"
        '
        'Btn_54
        '
        Me.Btn_54.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_54.Location = New System.Drawing.Point(6, 266)
        Me.Btn_54.Name = "Btn_54"
        Me.Btn_54.Size = New System.Drawing.Size(168, 25)
        Me.Btn_54.TabIndex = 38
        Me.Btn_54.Tag = "53"
        Me.Btn_54.UseVisualStyleBackColor = True
        '
        'Btn_53
        '
        Me.Btn_53.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_53.Location = New System.Drawing.Point(6, 235)
        Me.Btn_53.Name = "Btn_53"
        Me.Btn_53.Size = New System.Drawing.Size(168, 25)
        Me.Btn_53.TabIndex = 37
        Me.Btn_53.Tag = "52"
        Me.Btn_53.UseVisualStyleBackColor = True
        '
        'Btn_52
        '
        Me.Btn_52.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_52.Location = New System.Drawing.Point(6, 204)
        Me.Btn_52.Name = "Btn_52"
        Me.Btn_52.Size = New System.Drawing.Size(168, 25)
        Me.Btn_52.TabIndex = 36
        Me.Btn_52.Tag = "51"
        Me.Btn_52.UseVisualStyleBackColor = True
        '
        'Btn_51
        '
        Me.Btn_51.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_51.Location = New System.Drawing.Point(6, 173)
        Me.Btn_51.Name = "Btn_51"
        Me.Btn_51.Size = New System.Drawing.Size(168, 25)
        Me.Btn_51.TabIndex = 32
        Me.Btn_51.Tag = "50"
        Me.Btn_51.UseVisualStyleBackColor = True
        '
        'Btn_48
        '
        Me.Btn_48.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_48.Location = New System.Drawing.Point(6, 80)
        Me.Btn_48.Name = "Btn_48"
        Me.Btn_48.Size = New System.Drawing.Size(168, 25)
        Me.Btn_48.TabIndex = 33
        Me.Btn_48.Tag = "47"
        Me.Btn_48.UseVisualStyleBackColor = True
        '
        'Btn_50
        '
        Me.Btn_50.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_50.Location = New System.Drawing.Point(6, 142)
        Me.Btn_50.Name = "Btn_50"
        Me.Btn_50.Size = New System.Drawing.Size(168, 25)
        Me.Btn_50.TabIndex = 35
        Me.Btn_50.Tag = "49"
        Me.Btn_50.UseVisualStyleBackColor = True
        '
        'Btn_49
        '
        Me.Btn_49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_49.Location = New System.Drawing.Point(6, 111)
        Me.Btn_49.Name = "Btn_49"
        Me.Btn_49.Size = New System.Drawing.Size(168, 25)
        Me.Btn_49.TabIndex = 34
        Me.Btn_49.Tag = "48"
        Me.Btn_49.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Btn_19)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox14.TabIndex = 7
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "本試験形式"
        '
        'Btn_19
        '
        Me.Btn_19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_19.Location = New System.Drawing.Point(6, 18)
        Me.Btn_19.Name = "Btn_19"
        Me.Btn_19.Size = New System.Drawing.Size(168, 25)
        Me.Btn_19.TabIndex = 32
        Me.Btn_19.Tag = "18"
        Me.Btn_19.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage3.Controls.Add(Me.GroupBox28)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(757, 390)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "応用情報（午前）"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_74)
        Me.GroupBox1.Controls.Add(Me.Btn_73)
        Me.GroupBox1.Controls.Add(Me.Btn_71)
        Me.GroupBox1.Controls.Add(Me.Btn_72)
        Me.GroupBox1.Controls.Add(Me.Btn_70)
        Me.GroupBox1.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 375)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ｌ３ストラテジ対策"
        '
        'Btn_74
        '
        Me.Btn_74.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_74.Location = New System.Drawing.Point(6, 173)
        Me.Btn_74.Name = "Btn_74"
        Me.Btn_74.Size = New System.Drawing.Size(168, 25)
        Me.Btn_74.TabIndex = 28
        Me.Btn_74.Tag = "73"
        Me.Btn_74.UseVisualStyleBackColor = True
        '
        'Btn_73
        '
        Me.Btn_73.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_73.Location = New System.Drawing.Point(6, 142)
        Me.Btn_73.Name = "Btn_73"
        Me.Btn_73.Size = New System.Drawing.Size(168, 25)
        Me.Btn_73.TabIndex = 31
        Me.Btn_73.Tag = "72"
        Me.Btn_73.UseVisualStyleBackColor = True
        '
        'Btn_71
        '
        Me.Btn_71.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_71.Location = New System.Drawing.Point(6, 80)
        Me.Btn_71.Name = "Btn_71"
        Me.Btn_71.Size = New System.Drawing.Size(168, 25)
        Me.Btn_71.TabIndex = 29
        Me.Btn_71.Tag = "70"
        Me.Btn_71.UseVisualStyleBackColor = True
        '
        'Btn_72
        '
        Me.Btn_72.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_72.Location = New System.Drawing.Point(6, 111)
        Me.Btn_72.Name = "Btn_72"
        Me.Btn_72.Size = New System.Drawing.Size(168, 25)
        Me.Btn_72.TabIndex = 30
        Me.Btn_72.Tag = "71"
        Me.Btn_72.UseVisualStyleBackColor = True
        '
        'Btn_70
        '
        Me.Btn_70.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_70.Location = New System.Drawing.Point(6, 18)
        Me.Btn_70.Name = "Btn_70"
        Me.Btn_70.Size = New System.Drawing.Size(168, 25)
        Me.Btn_70.TabIndex = 28
        Me.Btn_70.Tag = "69"
        Me.Btn_70.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_66)
        Me.GroupBox5.Controls.Add(Me.Btn_69)
        Me.GroupBox5.Controls.Add(Me.Btn_67)
        Me.GroupBox5.Controls.Add(Me.Btn_68)
        Me.GroupBox5.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ｌ３マネジメント対策"
        '
        'Btn_66
        '
        Me.Btn_66.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_66.Location = New System.Drawing.Point(6, 18)
        Me.Btn_66.Name = "Btn_66"
        Me.Btn_66.Size = New System.Drawing.Size(168, 25)
        Me.Btn_66.TabIndex = 24
        Me.Btn_66.Tag = "65"
        Me.Btn_66.UseVisualStyleBackColor = True
        '
        'Btn_69
        '
        Me.Btn_69.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_69.Location = New System.Drawing.Point(6, 142)
        Me.Btn_69.Name = "Btn_69"
        Me.Btn_69.Size = New System.Drawing.Size(168, 25)
        Me.Btn_69.TabIndex = 27
        Me.Btn_69.Tag = "68"
        Me.Btn_69.UseVisualStyleBackColor = True
        '
        'Btn_67
        '
        Me.Btn_67.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_67.Location = New System.Drawing.Point(6, 80)
        Me.Btn_67.Name = "Btn_67"
        Me.Btn_67.Size = New System.Drawing.Size(168, 25)
        Me.Btn_67.TabIndex = 25
        Me.Btn_67.Tag = "66"
        Me.Btn_67.UseVisualStyleBackColor = True
        '
        'Btn_68
        '
        Me.Btn_68.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_68.Location = New System.Drawing.Point(6, 111)
        Me.Btn_68.Name = "Btn_68"
        Me.Btn_68.Size = New System.Drawing.Size(168, 25)
        Me.Btn_68.TabIndex = 26
        Me.Btn_68.Tag = "67"
        Me.Btn_68.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Btn_59)
        Me.GroupBox15.Controls.Add(Me.Btn_65)
        Me.GroupBox15.Controls.Add(Me.Btn_56)
        Me.GroupBox15.Controls.Add(Me.Btn_64)
        Me.GroupBox15.Controls.Add(Me.Btn_58)
        Me.GroupBox15.Controls.Add(Me.Btn_63)
        Me.GroupBox15.Controls.Add(Me.Btn_57)
        Me.GroupBox15.Controls.Add(Me.Btn_60)
        Me.GroupBox15.Controls.Add(Me.Btn_61)
        Me.GroupBox15.Controls.Add(Me.Btn_62)
        Me.GroupBox15.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox15.TabIndex = 16
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Ｌ３テクノロジ対策"
        '
        'Btn_59
        '
        Me.Btn_59.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_59.Location = New System.Drawing.Point(6, 142)
        Me.Btn_59.Name = "Btn_59"
        Me.Btn_59.Size = New System.Drawing.Size(168, 25)
        Me.Btn_59.TabIndex = 11
        Me.Btn_59.Tag = "58"
        Me.Btn_59.UseVisualStyleBackColor = True
        '
        'Btn_65
        '
        Me.Btn_65.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_65.Location = New System.Drawing.Point(6, 328)
        Me.Btn_65.Name = "Btn_65"
        Me.Btn_65.Size = New System.Drawing.Size(168, 25)
        Me.Btn_65.TabIndex = 23
        Me.Btn_65.Tag = "64"
        Me.Btn_65.UseVisualStyleBackColor = True
        '
        'Btn_56
        '
        Me.Btn_56.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_56.Location = New System.Drawing.Point(6, 18)
        Me.Btn_56.Name = "Btn_56"
        Me.Btn_56.Size = New System.Drawing.Size(168, 25)
        Me.Btn_56.TabIndex = 7
        Me.Btn_56.Tag = "55"
        Me.Btn_56.UseVisualStyleBackColor = True
        '
        'Btn_64
        '
        Me.Btn_64.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_64.Location = New System.Drawing.Point(6, 297)
        Me.Btn_64.Name = "Btn_64"
        Me.Btn_64.Size = New System.Drawing.Size(168, 25)
        Me.Btn_64.TabIndex = 22
        Me.Btn_64.Tag = "63"
        Me.Btn_64.UseVisualStyleBackColor = True
        '
        'Btn_58
        '
        Me.Btn_58.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_58.Location = New System.Drawing.Point(6, 111)
        Me.Btn_58.Name = "Btn_58"
        Me.Btn_58.Size = New System.Drawing.Size(168, 25)
        Me.Btn_58.TabIndex = 10
        Me.Btn_58.Tag = "57"
        Me.Btn_58.UseVisualStyleBackColor = True
        '
        'Btn_63
        '
        Me.Btn_63.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_63.Location = New System.Drawing.Point(6, 266)
        Me.Btn_63.Name = "Btn_63"
        Me.Btn_63.Size = New System.Drawing.Size(168, 25)
        Me.Btn_63.TabIndex = 21
        Me.Btn_63.Tag = "62"
        Me.Btn_63.UseVisualStyleBackColor = True
        '
        'Btn_57
        '
        Me.Btn_57.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_57.Location = New System.Drawing.Point(6, 80)
        Me.Btn_57.Name = "Btn_57"
        Me.Btn_57.Size = New System.Drawing.Size(168, 25)
        Me.Btn_57.TabIndex = 8
        Me.Btn_57.Tag = "56"
        Me.Btn_57.UseVisualStyleBackColor = True
        '
        'Btn_60
        '
        Me.Btn_60.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_60.Location = New System.Drawing.Point(6, 173)
        Me.Btn_60.Name = "Btn_60"
        Me.Btn_60.Size = New System.Drawing.Size(168, 25)
        Me.Btn_60.TabIndex = 18
        Me.Btn_60.Tag = "59"
        Me.Btn_60.UseVisualStyleBackColor = True
        '
        'Btn_61
        '
        Me.Btn_61.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_61.Location = New System.Drawing.Point(6, 204)
        Me.Btn_61.Name = "Btn_61"
        Me.Btn_61.Size = New System.Drawing.Size(168, 25)
        Me.Btn_61.TabIndex = 19
        Me.Btn_61.Tag = "60"
        Me.Btn_61.UseVisualStyleBackColor = True
        '
        'Btn_62
        '
        Me.Btn_62.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_62.Location = New System.Drawing.Point(6, 235)
        Me.Btn_62.Name = "Btn_62"
        Me.Btn_62.Size = New System.Drawing.Size(168, 25)
        Me.Btn_62.TabIndex = 20
        Me.Btn_62.Tag = "61"
        Me.Btn_62.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Btn_55)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox16.TabIndex = 15
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "本試験形式"
        '
        'Btn_55
        '
        Me.Btn_55.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_55.Location = New System.Drawing.Point(6, 18)
        Me.Btn_55.Name = "Btn_55"
        Me.Btn_55.Size = New System.Drawing.Size(168, 25)
        Me.Btn_55.TabIndex = 30
        Me.Btn_55.Tag = "54"
        Me.Btn_55.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage7.Controls.Add(Me.GroupBox17)
        Me.TabPage7.Controls.Add(Me.GroupBox19)
        Me.TabPage7.Controls.Add(Me.GroupBox20)
        Me.TabPage7.Controls.Add(Me.GroupBox18)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(757, 390)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "応用情報（午後）"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Btn_87)
        Me.GroupBox17.Controls.Add(Me.Btn_88)
        Me.GroupBox17.Controls.Add(Me.Btn_85)
        Me.GroupBox17.Controls.Add(Me.Btn_86)
        Me.GroupBox17.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(180, 375)
        Me.GroupBox17.TabIndex = 22
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "ストラテジ対策"
        '
        'Btn_87
        '
        Me.Btn_87.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_87.Location = New System.Drawing.Point(6, 142)
        Me.Btn_87.Name = "Btn_87"
        Me.Btn_87.Size = New System.Drawing.Size(168, 25)
        Me.Btn_87.TabIndex = 29
        Me.Btn_87.Tag = "86"
        Me.Btn_87.UseVisualStyleBackColor = True
        '
        'Btn_88
        '
        Me.Btn_88.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_88.Location = New System.Drawing.Point(6, 173)
        Me.Btn_88.Name = "Btn_88"
        Me.Btn_88.Size = New System.Drawing.Size(168, 25)
        Me.Btn_88.TabIndex = 30
        Me.Btn_88.Tag = "87"
        Me.Btn_88.UseVisualStyleBackColor = True
        '
        'Btn_85
        '
        Me.Btn_85.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_85.Location = New System.Drawing.Point(6, 80)
        Me.Btn_85.Name = "Btn_85"
        Me.Btn_85.Size = New System.Drawing.Size(168, 25)
        Me.Btn_85.TabIndex = 26
        Me.Btn_85.Tag = "84"
        Me.Btn_85.UseVisualStyleBackColor = True
        '
        'Btn_86
        '
        Me.Btn_86.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_86.Location = New System.Drawing.Point(6, 111)
        Me.Btn_86.Name = "Btn_86"
        Me.Btn_86.Size = New System.Drawing.Size(168, 25)
        Me.Btn_86.TabIndex = 28
        Me.Btn_86.Tag = "85"
        Me.Btn_86.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Btn_83)
        Me.GroupBox19.Controls.Add(Me.Btn_84)
        Me.GroupBox19.Controls.Add(Me.Btn_82)
        Me.GroupBox19.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox19.TabIndex = 21
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "マネジメント対策"
        '
        'Btn_83
        '
        Me.Btn_83.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_83.Location = New System.Drawing.Point(6, 111)
        Me.Btn_83.Name = "Btn_83"
        Me.Btn_83.Size = New System.Drawing.Size(168, 25)
        Me.Btn_83.TabIndex = 24
        Me.Btn_83.Tag = "82"
        Me.Btn_83.UseVisualStyleBackColor = True
        '
        'Btn_84
        '
        Me.Btn_84.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_84.Location = New System.Drawing.Point(6, 142)
        Me.Btn_84.Name = "Btn_84"
        Me.Btn_84.Size = New System.Drawing.Size(168, 25)
        Me.Btn_84.TabIndex = 25
        Me.Btn_84.Tag = "83"
        Me.Btn_84.UseVisualStyleBackColor = True
        '
        'Btn_82
        '
        Me.Btn_82.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_82.Location = New System.Drawing.Point(6, 80)
        Me.Btn_82.Name = "Btn_82"
        Me.Btn_82.Size = New System.Drawing.Size(168, 25)
        Me.Btn_82.TabIndex = 20
        Me.Btn_82.Tag = "81"
        Me.Btn_82.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Btn_79)
        Me.GroupBox20.Controls.Add(Me.Btn_76)
        Me.GroupBox20.Controls.Add(Me.Btn_78)
        Me.GroupBox20.Controls.Add(Me.Btn_77)
        Me.GroupBox20.Controls.Add(Me.Btn_80)
        Me.GroupBox20.Controls.Add(Me.Btn_81)
        Me.GroupBox20.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox20.TabIndex = 20
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "テクノロジ対策"
        '
        'Btn_79
        '
        Me.Btn_79.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_79.Location = New System.Drawing.Point(6, 173)
        Me.Btn_79.Name = "Btn_79"
        Me.Btn_79.Size = New System.Drawing.Size(168, 25)
        Me.Btn_79.TabIndex = 11
        Me.Btn_79.Tag = "78"
        Me.Btn_79.UseVisualStyleBackColor = True
        '
        'Btn_76
        '
        Me.Btn_76.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_76.Location = New System.Drawing.Point(6, 80)
        Me.Btn_76.Name = "Btn_76"
        Me.Btn_76.Size = New System.Drawing.Size(168, 25)
        Me.Btn_76.TabIndex = 7
        Me.Btn_76.Tag = "75"
        Me.Btn_76.UseVisualStyleBackColor = True
        '
        'Btn_78
        '
        Me.Btn_78.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_78.Location = New System.Drawing.Point(6, 142)
        Me.Btn_78.Name = "Btn_78"
        Me.Btn_78.Size = New System.Drawing.Size(168, 25)
        Me.Btn_78.TabIndex = 10
        Me.Btn_78.Tag = "77"
        Me.Btn_78.UseVisualStyleBackColor = True
        '
        'Btn_77
        '
        Me.Btn_77.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_77.Location = New System.Drawing.Point(6, 111)
        Me.Btn_77.Name = "Btn_77"
        Me.Btn_77.Size = New System.Drawing.Size(168, 25)
        Me.Btn_77.TabIndex = 8
        Me.Btn_77.Tag = "76"
        Me.Btn_77.UseVisualStyleBackColor = True
        '
        'Btn_80
        '
        Me.Btn_80.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_80.Location = New System.Drawing.Point(6, 204)
        Me.Btn_80.Name = "Btn_80"
        Me.Btn_80.Size = New System.Drawing.Size(168, 25)
        Me.Btn_80.TabIndex = 18
        Me.Btn_80.Tag = "79"
        Me.Btn_80.UseVisualStyleBackColor = True
        '
        'Btn_81
        '
        Me.Btn_81.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_81.Location = New System.Drawing.Point(6, 235)
        Me.Btn_81.Name = "Btn_81"
        Me.Btn_81.Size = New System.Drawing.Size(168, 25)
        Me.Btn_81.TabIndex = 19
        Me.Btn_81.Tag = "80"
        Me.Btn_81.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Btn_75)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox18.TabIndex = 19
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "本試験形式"
        '
        'Btn_75
        '
        Me.Btn_75.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_75.Location = New System.Drawing.Point(6, 18)
        Me.Btn_75.Name = "Btn_75"
        Me.Btn_75.Size = New System.Drawing.Size(168, 25)
        Me.Btn_75.TabIndex = 32
        Me.Btn_75.Tag = "74"
        Me.Btn_75.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage4.Controls.Add(Me.GroupBox23)
        Me.TabPage4.Controls.Add(Me.GroupBox24)
        Me.TabPage4.Controls.Add(Me.GroupBox25)
        Me.TabPage4.Controls.Add(Me.GroupBox22)
        Me.TabPage4.Controls.Add(Me.GroupBox21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(757, 390)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "高度情報（午前）"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Btn_117)
        Me.GroupBox23.Controls.Add(Me.Btn_116)
        Me.GroupBox23.Controls.Add(Me.Btn_115)
        Me.GroupBox23.Controls.Add(Me.Btn_114)
        Me.GroupBox23.Controls.Add(Me.Btn_112)
        Me.GroupBox23.Controls.Add(Me.Btn_113)
        Me.GroupBox23.Controls.Add(Me.Btn_111)
        Me.GroupBox23.Location = New System.Drawing.Point(564, 6)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(180, 375)
        Me.GroupBox23.TabIndex = 30
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Ｌ４ストラテジ対策"
        '
        'Btn_117
        '
        Me.Btn_117.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_117.Location = New System.Drawing.Point(6, 235)
        Me.Btn_117.Name = "Btn_117"
        Me.Btn_117.Size = New System.Drawing.Size(168, 25)
        Me.Btn_117.TabIndex = 33
        Me.Btn_117.Tag = "116"
        Me.Btn_117.UseVisualStyleBackColor = True
        '
        'Btn_116
        '
        Me.Btn_116.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_116.Location = New System.Drawing.Point(6, 204)
        Me.Btn_116.Name = "Btn_116"
        Me.Btn_116.Size = New System.Drawing.Size(168, 25)
        Me.Btn_116.TabIndex = 32
        Me.Btn_116.Tag = "115"
        Me.Btn_116.UseVisualStyleBackColor = True
        '
        'Btn_115
        '
        Me.Btn_115.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_115.Location = New System.Drawing.Point(6, 173)
        Me.Btn_115.Name = "Btn_115"
        Me.Btn_115.Size = New System.Drawing.Size(168, 25)
        Me.Btn_115.TabIndex = 28
        Me.Btn_115.Tag = "114"
        Me.Btn_115.UseVisualStyleBackColor = True
        '
        'Btn_114
        '
        Me.Btn_114.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_114.Location = New System.Drawing.Point(6, 142)
        Me.Btn_114.Name = "Btn_114"
        Me.Btn_114.Size = New System.Drawing.Size(168, 25)
        Me.Btn_114.TabIndex = 31
        Me.Btn_114.Tag = "113"
        Me.Btn_114.UseVisualStyleBackColor = True
        '
        'Btn_112
        '
        Me.Btn_112.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_112.Location = New System.Drawing.Point(6, 80)
        Me.Btn_112.Name = "Btn_112"
        Me.Btn_112.Size = New System.Drawing.Size(168, 25)
        Me.Btn_112.TabIndex = 29
        Me.Btn_112.Tag = "111"
        Me.Btn_112.UseVisualStyleBackColor = True
        '
        'Btn_113
        '
        Me.Btn_113.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_113.Location = New System.Drawing.Point(6, 111)
        Me.Btn_113.Name = "Btn_113"
        Me.Btn_113.Size = New System.Drawing.Size(168, 25)
        Me.Btn_113.TabIndex = 30
        Me.Btn_113.Tag = "112"
        Me.Btn_113.UseVisualStyleBackColor = True
        '
        'Btn_111
        '
        Me.Btn_111.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_111.Location = New System.Drawing.Point(6, 18)
        Me.Btn_111.Name = "Btn_111"
        Me.Btn_111.Size = New System.Drawing.Size(168, 25)
        Me.Btn_111.TabIndex = 28
        Me.Btn_111.Tag = "110"
        Me.Btn_111.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Btn_107)
        Me.GroupBox24.Controls.Add(Me.Btn_108)
        Me.GroupBox24.Controls.Add(Me.Btn_110)
        Me.GroupBox24.Controls.Add(Me.Btn_109)
        Me.GroupBox24.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox24.TabIndex = 29
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Ｌ４マネジメント対策"
        '
        'Btn_107
        '
        Me.Btn_107.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_107.Location = New System.Drawing.Point(6, 18)
        Me.Btn_107.Name = "Btn_107"
        Me.Btn_107.Size = New System.Drawing.Size(168, 25)
        Me.Btn_107.TabIndex = 24
        Me.Btn_107.Tag = "106"
        Me.Btn_107.UseVisualStyleBackColor = True
        '
        'Btn_108
        '
        Me.Btn_108.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_108.Location = New System.Drawing.Point(6, 80)
        Me.Btn_108.Name = "Btn_108"
        Me.Btn_108.Size = New System.Drawing.Size(168, 25)
        Me.Btn_108.TabIndex = 25
        Me.Btn_108.Tag = "107"
        Me.Btn_108.UseVisualStyleBackColor = True
        '
        'Btn_110
        '
        Me.Btn_110.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_110.Location = New System.Drawing.Point(6, 142)
        Me.Btn_110.Name = "Btn_110"
        Me.Btn_110.Size = New System.Drawing.Size(168, 25)
        Me.Btn_110.TabIndex = 27
        Me.Btn_110.Tag = "109"
        Me.Btn_110.UseVisualStyleBackColor = True
        '
        'Btn_109
        '
        Me.Btn_109.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_109.Location = New System.Drawing.Point(6, 111)
        Me.Btn_109.Name = "Btn_109"
        Me.Btn_109.Size = New System.Drawing.Size(168, 25)
        Me.Btn_109.TabIndex = 26
        Me.Btn_109.Tag = "108"
        Me.Btn_109.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Btn_100)
        Me.GroupBox25.Controls.Add(Me.Btn_106)
        Me.GroupBox25.Controls.Add(Me.Btn_99)
        Me.GroupBox25.Controls.Add(Me.Btn_104)
        Me.GroupBox25.Controls.Add(Me.Btn_105)
        Me.GroupBox25.Controls.Add(Me.Btn_101)
        Me.GroupBox25.Controls.Add(Me.Btn_102)
        Me.GroupBox25.Controls.Add(Me.Btn_103)
        Me.GroupBox25.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(180, 378)
        Me.GroupBox25.TabIndex = 28
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Ｌ４テクノロジ対策"
        '
        'Btn_100
        '
        Me.Btn_100.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_100.Location = New System.Drawing.Point(6, 80)
        Me.Btn_100.Name = "Btn_100"
        Me.Btn_100.Size = New System.Drawing.Size(168, 25)
        Me.Btn_100.TabIndex = 11
        Me.Btn_100.Tag = "99"
        Me.Btn_100.UseVisualStyleBackColor = True
        '
        'Btn_106
        '
        Me.Btn_106.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_106.Location = New System.Drawing.Point(6, 266)
        Me.Btn_106.Name = "Btn_106"
        Me.Btn_106.Size = New System.Drawing.Size(168, 25)
        Me.Btn_106.TabIndex = 23
        Me.Btn_106.Tag = "105"
        Me.Btn_106.UseVisualStyleBackColor = True
        '
        'Btn_99
        '
        Me.Btn_99.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_99.Location = New System.Drawing.Point(6, 18)
        Me.Btn_99.Name = "Btn_99"
        Me.Btn_99.Size = New System.Drawing.Size(168, 25)
        Me.Btn_99.TabIndex = 10
        Me.Btn_99.Tag = "98"
        Me.Btn_99.UseVisualStyleBackColor = True
        '
        'Btn_104
        '
        Me.Btn_104.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_104.Location = New System.Drawing.Point(6, 204)
        Me.Btn_104.Name = "Btn_104"
        Me.Btn_104.Size = New System.Drawing.Size(168, 25)
        Me.Btn_104.TabIndex = 21
        Me.Btn_104.Tag = "103"
        Me.Btn_104.UseVisualStyleBackColor = True
        '
        'Btn_105
        '
        Me.Btn_105.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_105.Location = New System.Drawing.Point(6, 235)
        Me.Btn_105.Name = "Btn_105"
        Me.Btn_105.Size = New System.Drawing.Size(168, 25)
        Me.Btn_105.TabIndex = 22
        Me.Btn_105.Tag = "104"
        Me.Btn_105.UseVisualStyleBackColor = True
        '
        'Btn_101
        '
        Me.Btn_101.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_101.Location = New System.Drawing.Point(6, 111)
        Me.Btn_101.Name = "Btn_101"
        Me.Btn_101.Size = New System.Drawing.Size(168, 25)
        Me.Btn_101.TabIndex = 18
        Me.Btn_101.Tag = "100"
        Me.Btn_101.UseVisualStyleBackColor = True
        '
        'Btn_102
        '
        Me.Btn_102.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_102.Location = New System.Drawing.Point(6, 142)
        Me.Btn_102.Name = "Btn_102"
        Me.Btn_102.Size = New System.Drawing.Size(168, 25)
        Me.Btn_102.TabIndex = 19
        Me.Btn_102.Tag = "101"
        Me.Btn_102.UseVisualStyleBackColor = True
        '
        'Btn_103
        '
        Me.Btn_103.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_103.Location = New System.Drawing.Point(6, 173)
        Me.Btn_103.Name = "Btn_103"
        Me.Btn_103.Size = New System.Drawing.Size(168, 25)
        Me.Btn_103.TabIndex = 20
        Me.Btn_103.Tag = "102"
        Me.Btn_103.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Btn_96)
        Me.GroupBox22.Controls.Add(Me.Btn_97)
        Me.GroupBox22.Controls.Add(Me.Btn_90)
        Me.GroupBox22.Controls.Add(Me.Btn_98)
        Me.GroupBox22.Controls.Add(Me.Btn_93)
        Me.GroupBox22.Controls.Add(Me.Btn_94)
        Me.GroupBox22.Controls.Add(Me.Btn_95)
        Me.GroupBox22.Controls.Add(Me.Btn_91)
        Me.GroupBox22.Controls.Add(Me.Btn_92)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(180, 302)
        Me.GroupBox22.TabIndex = 27
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "本試験形式（午前Ⅱ）"
        '
        'Btn_96
        '
        Me.Btn_96.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_96.Location = New System.Drawing.Point(6, 204)
        Me.Btn_96.Name = "Btn_96"
        Me.Btn_96.Size = New System.Drawing.Size(168, 25)
        Me.Btn_96.TabIndex = 27
        Me.Btn_96.Tag = "95"
        Me.Btn_96.UseVisualStyleBackColor = True
        '
        'Btn_97
        '
        Me.Btn_97.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_97.Location = New System.Drawing.Point(6, 235)
        Me.Btn_97.Name = "Btn_97"
        Me.Btn_97.Size = New System.Drawing.Size(168, 25)
        Me.Btn_97.TabIndex = 7
        Me.Btn_97.Tag = "96"
        Me.Btn_97.UseVisualStyleBackColor = True
        '
        'Btn_90
        '
        Me.Btn_90.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_90.Location = New System.Drawing.Point(6, 18)
        Me.Btn_90.Name = "Btn_90"
        Me.Btn_90.Size = New System.Drawing.Size(168, 25)
        Me.Btn_90.TabIndex = 21
        Me.Btn_90.Tag = "89"
        Me.Btn_90.UseVisualStyleBackColor = True
        '
        'Btn_98
        '
        Me.Btn_98.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_98.Location = New System.Drawing.Point(6, 266)
        Me.Btn_98.Name = "Btn_98"
        Me.Btn_98.Size = New System.Drawing.Size(168, 25)
        Me.Btn_98.TabIndex = 8
        Me.Btn_98.Tag = "97"
        Me.Btn_98.UseVisualStyleBackColor = True
        '
        'Btn_93
        '
        Me.Btn_93.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_93.Location = New System.Drawing.Point(6, 111)
        Me.Btn_93.Name = "Btn_93"
        Me.Btn_93.Size = New System.Drawing.Size(168, 25)
        Me.Btn_93.TabIndex = 24
        Me.Btn_93.Tag = "92"
        Me.Btn_93.UseVisualStyleBackColor = True
        '
        'Btn_94
        '
        Me.Btn_94.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_94.Location = New System.Drawing.Point(6, 142)
        Me.Btn_94.Name = "Btn_94"
        Me.Btn_94.Size = New System.Drawing.Size(168, 25)
        Me.Btn_94.TabIndex = 25
        Me.Btn_94.Tag = "93"
        Me.Btn_94.UseVisualStyleBackColor = True
        '
        'Btn_95
        '
        Me.Btn_95.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_95.Location = New System.Drawing.Point(6, 173)
        Me.Btn_95.Name = "Btn_95"
        Me.Btn_95.Size = New System.Drawing.Size(168, 25)
        Me.Btn_95.TabIndex = 26
        Me.Btn_95.Tag = "94"
        Me.Btn_95.UseVisualStyleBackColor = True
        '
        'Btn_91
        '
        Me.Btn_91.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_91.Location = New System.Drawing.Point(6, 49)
        Me.Btn_91.Name = "Btn_91"
        Me.Btn_91.Size = New System.Drawing.Size(168, 25)
        Me.Btn_91.TabIndex = 22
        Me.Btn_91.Tag = "90"
        Me.Btn_91.UseVisualStyleBackColor = True
        '
        'Btn_92
        '
        Me.Btn_92.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_92.Location = New System.Drawing.Point(6, 80)
        Me.Btn_92.Name = "Btn_92"
        Me.Btn_92.Size = New System.Drawing.Size(168, 25)
        Me.Btn_92.TabIndex = 23
        Me.Btn_92.Tag = "91"
        Me.Btn_92.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label1)
        Me.GroupBox21.Controls.Add(Me.Btn_89)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(180, 70)
        Me.GroupBox21.TabIndex = 20
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "本試験形式（午前Ⅰ）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 12)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "※　応用情報の寄せ集め"
        '
        'Btn_89
        '
        Me.Btn_89.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_89.Location = New System.Drawing.Point(6, 18)
        Me.Btn_89.Name = "Btn_89"
        Me.Btn_89.Size = New System.Drawing.Size(168, 25)
        Me.Btn_89.TabIndex = 32
        Me.Btn_89.Tag = "88"
        Me.Btn_89.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Grp_TESTMODE)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(757, 390)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "デバッグ"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Grp_TESTMODE
        '
        Me.Grp_TESTMODE.Controls.Add(Me.Btn_ALL_AM2)
        Me.Grp_TESTMODE.Controls.Add(Me.Btn_ALL_AM)
        Me.Grp_TESTMODE.Location = New System.Drawing.Point(3, 3)
        Me.Grp_TESTMODE.Name = "Grp_TESTMODE"
        Me.Grp_TESTMODE.Size = New System.Drawing.Size(230, 118)
        Me.Grp_TESTMODE.TabIndex = 4
        Me.Grp_TESTMODE.TabStop = False
        Me.Grp_TESTMODE.Text = "デバッグエリア"
        '
        'Btn_ALL_AM2
        '
        Me.Btn_ALL_AM2.Location = New System.Drawing.Point(6, 64)
        Me.Btn_ALL_AM2.Name = "Btn_ALL_AM2"
        Me.Btn_ALL_AM2.Size = New System.Drawing.Size(216, 41)
        Me.Btn_ALL_AM2.TabIndex = 2
        Me.Btn_ALL_AM2.Text = "全件出力（午前）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分類順"
        Me.Btn_ALL_AM2.UseVisualStyleBackColor = True
        '
        'Btn_ALL_AM
        '
        Me.Btn_ALL_AM.Location = New System.Drawing.Point(6, 17)
        Me.Btn_ALL_AM.Name = "Btn_ALL_AM"
        Me.Btn_ALL_AM.Size = New System.Drawing.Size(216, 41)
        Me.Btn_ALL_AM.TabIndex = 1
        Me.Btn_ALL_AM.Text = "全件出力（午前）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "問題番号順"
        Me.Btn_ALL_AM.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Btn_122)
        Me.GroupBox28.Controls.Add(Me.Btn_123)
        Me.GroupBox28.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox28.TabIndex = 19
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "午前ちょいムズ形式"
        '
        'Btn_122
        '
        Me.Btn_122.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_122.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_122.Location = New System.Drawing.Point(6, 18)
        Me.Btn_122.Name = "Btn_122"
        Me.Btn_122.Size = New System.Drawing.Size(168, 25)
        Me.Btn_122.TabIndex = 0
        Me.Btn_122.Tag = "121"
        Me.Btn_122.UseVisualStyleBackColor = True
        '
        'Btn_123
        '
        Me.Btn_123.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_123.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Btn_123.Location = New System.Drawing.Point(6, 49)
        Me.Btn_123.Name = "Btn_123"
        Me.Btn_123.Size = New System.Drawing.Size(168, 25)
        Me.Btn_123.TabIndex = 4
        Me.Btn_123.Tag = "122"
        Me.Btn_123.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(332, 435)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(445, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "※　問題データがあまりないので、必ず問題が規定の問題数が出力されるわけではありません。"
        '
        'Frm_WELRIVEL_Topmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(784, 462)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tab_Control)
        Me.Controls.Add(Me.Chk_Point)
        Me.KeyPreview = True
        Me.Name = "Frm_WELRIVEL_Topmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "情報処理技術者試験ガイド "
        Me.Tab_Control.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Grp_TESTMODE.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
