' Declares the top menu form's buttons, group boxes and label, a public data-management object and
' a button collection whose events the form can handle. Disposal releases the component container
' before the base form.
Imports QCreater

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_WELRIVEL_Topmenu
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn_118 As System.Windows.Forms.Button
    Friend WithEvents Btn_119 As System.Windows.Forms.Button
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_120 As System.Windows.Forms.Button
    Friend WithEvents Btn_121 As System.Windows.Forms.Button
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_122 As System.Windows.Forms.Button
    Friend WithEvents Btn_123 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'データマネジメント
    Public mdata As Maneged
    '設問ボタン配列
    Public WithEvents buttons As New ArrayButton

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on explicit disposal, not from a finalizer, and is
            ' skipped when none was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
