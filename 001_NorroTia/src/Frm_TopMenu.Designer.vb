<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TopMenu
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
        Me.components = New System.ComponentModel.Container()
        Me.Prog = New System.Windows.Forms.ProgressBar()
        Me.Btn_WELRIVEL = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_BOKI = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Prog
        '
        Me.Prog.Location = New System.Drawing.Point(12, 35)
        Me.Prog.Name = "Prog"
        Me.Prog.Size = New System.Drawing.Size(416, 28)
        Me.Prog.TabIndex = 0
        '
        'Btn_WELRIVEL
        '
        Me.Btn_WELRIVEL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_WELRIVEL.Location = New System.Drawing.Point(228, 82)
        Me.Btn_WELRIVEL.Name = "Btn_WELRIVEL"
        Me.Btn_WELRIVEL.Size = New System.Drawing.Size(200, 36)
        Me.Btn_WELRIVEL.TabIndex = 1
        Me.Btn_WELRIVEL.Text = "START" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報処理技術者試験ガイド"
        Me.Btn_WELRIVEL.UseVisualStyleBackColor = True
        Me.Btn_WELRIVEL.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "データ読込中..."
        '
        'Btn_BOKI
        '
        Me.Btn_BOKI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_BOKI.Location = New System.Drawing.Point(12, 82)
        Me.Btn_BOKI.Name = "Btn_BOKI"
        Me.Btn_BOKI.Size = New System.Drawing.Size(200, 36)
        Me.Btn_BOKI.TabIndex = 3
        Me.Btn_BOKI.Text = "START" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "簿記検定ガイド"
        Me.Btn_BOKI.UseVisualStyleBackColor = True
        Me.Btn_BOKI.Visible = False
        '
        'Timer1
        '
        '
        'Frm_TopMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(440, 137)
        Me.Controls.Add(Me.Btn_BOKI)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_WELRIVEL)
        Me.Controls.Add(Me.Prog)
        Me.Name = "Frm_TopMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "情報処理技術者試験ガイド Ver 0.9.6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Prog As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn_WELRIVEL As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_BOKI As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer


End Class
